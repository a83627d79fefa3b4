/*
 * Declares the COM dual interface for a list of integer x,y points, the type returned by the
 * attach-point and routing methods in this namespace. Points are added, removed, read and updated
 * by index, shifted as a group, resized, cloned and counted. It does not implement IEnumerable, so
 * iteration means reading Count and calling Item for each index. All members are InternalCall
 * stubs whose vtable order follows the declaration order.
 */
namespace BRADELIX {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("789574F2-AF11-11D2-BA79-00C04F688E51")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Reflection.DefaultMemberAttribute("Item")]
    public interface IDdsPoints {
        
        /// <summary>
        /// Index is optional with default -1, so Add(5, 7) sends x 5, y 7, Index -1.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8601)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Add([System.Runtime.InteropServices.In()] int x, [System.Runtime.InteropServices.In()] int y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(-1)] int Index);
        
        /// <summary>
        /// Index is optional with default -1, so a bare Remove() sends -1.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8602)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Remove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(-1)] int Index);
        
        [System.Runtime.InteropServices.DispIdAttribute(8603)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Resize([System.Runtime.InteropServices.In()] int Size);
        
        /// <summary>
        /// Both coordinates come back through out parameters, and nothing is returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Item([System.Runtime.InteropServices.In()] int Index, out int x, out int y);
        
        [System.Runtime.InteropServices.DispIdAttribute(8604)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UpdateItem([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int x, [System.Runtime.InteropServices.In()] int y);
        
        /// <summary>
        /// Takes dx and dy and moves the whole list without reading the points back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8605)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ShiftPoints([System.Runtime.InteropServices.In()] int dx, [System.Runtime.InteropServices.In()] int dy);
        
        /// <summary>
        /// Hidden from type-library browsers by the FHidden flag. PointsArray is a ref int aliased
        /// to LONG_PTR, and PointsCount is returned through an out parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8606)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetArray([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasNameAttribute("BRADELIX.LONG_PTR")] ref int PointsArray, out int PointsCount);
        
        /// <summary>
        /// Hidden like GetArray. PointsArray here is passed by value as an int with the LONG_PTR
        /// alias, together with the count.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8607)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetArray([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasNameAttribute("BRADELIX.LONG_PTR")] int PointsArray, [System.Runtime.InteropServices.In()] int PointsCount);
        
        /// <summary>
        /// Returns a new IDdsPoints interface pointer, separate from the wrapper it was called on.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8608)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsPoints Clone();
        
        /// <summary>
        /// Getter only. Its DispId 8609 is declared last, so it also takes the last vtable slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8609)]
        int Count {
            [System.Runtime.InteropServices.DispIdAttribute(8609)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
    }
}

/*
 * Declares the COM collection interface that holds layout objects and is returned by
 * IDdsLayoutObject queries and its Children indexer. Callers read Count, fetch entries through
 * Item, and change the collection with Add, Remove and Clone. Through the redeclared
 * GetEnumerator, C# foreach walks the collection by way of the COM enumerator.
 */
namespace BRADELIX {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("5F847508-3E17-11D3-BABB-00C04F72FB4E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Reflection.DefaultMemberAttribute("Item")]
    public interface IDdsLayoutObjects : System.Collections.IEnumerable {
        
        [System.Runtime.InteropServices.DispIdAttribute(8704)]
        int Count {
            [System.Runtime.InteropServices.DispIdAttribute(8704)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// DispId -4 is the standard COM id for a new enumerator. The custom marshaler turns the
        /// returned IEnumVARIANT into a managed IEnumerator. The member is redeclared here so that
        /// it takes a slot in this interface's vtable, since members inherited from IEnumerable are
        /// not part of a ComImport interface's layout.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Collections.IEnumerator GetEnumerator();
        
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsLayoutObject Item([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Index is optional and defaults to -1 when omitted. The same -1 default appears on
        /// Remove, IDdsPoints.Add and IDdsPoints.Remove.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8701)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Add([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(-1)] int Index);
        
        /// <summary>
        /// Both arguments are optional with default -1, so a bare Remove() sends (-1, -1) to the
        /// COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8702)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Remove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(-1)] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(-1)] int Count);
        
        [System.Runtime.InteropServices.DispIdAttribute(8703)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsLayoutObjects Clone();
    }
}

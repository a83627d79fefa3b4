/*
 * Stores and reads named values as VARIANTs, with Propagate taking no arguments. It has no
 * IDABehavior base and no FHidden flag, so its three members sit in the slots directly after the
 * IDispatch methods of the dual interface.
 */
namespace DirectAnimation {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("69B5BC70-9B19-11D0-9B60-00C04FC2F51D")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IDAPreferences {
        
        /// <summary>
        /// value is marshalled as a VARIANT: a boxed int becomes VT_I4, a string becomes VT_BSTR,
        /// and null becomes VT_EMPTY.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        void PutPreference([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.BStr)] string preferenceName, [System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Struct)] object value);
        
        /// <summary>
        /// The returned VARIANT is converted back to a boxed managed value, so VT_EMPTY comes back
        /// as null and callers must cast the result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetPreference([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.BStr)] string preferenceName);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        void Propagate();
    }
}

/*
 * Wraps a native dual point interface for managed callers. Its vtable opens with the 14 behavior
 * members and ends with three of its own. Two of them return a DAPoint2 built from a property path
 * string, a scripting language string, a flag and an interval. The third returns a DAPoint2 from a
 * DATransform2. Calls run through the runtime's wrapper: a vtable slot chosen by declaration
 * position for early-bound calls, or a DispId for late-bound ones. A failing HRESULT becomes a
 * managed exception instead of a returned value.
 */
namespace DirectAnimation {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// QueryInterface uses this Guid when a COM object is cast to IDAPoint2. It is distinct from
    /// the path and pair IIDs, so each cast to a different wrapper type is a separate query.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("C46C1BC7-3C52-11D0-9200-848C1D000000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IDAPoint2 : IDABehavior {
        
        /// <summary>
        /// GetClassName's string arrives as a BSTR and is freed by the marshaller after copying, so
        /// the caller owns only the managed copy.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void Init([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([System.Runtime.InteropServices.In] double relativeImportance);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        void SwitchTo([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        
        /// <summary>
        /// numToSwitchTo is a double passed by value, so any fractional part reaches the native
        /// side unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        void SwitchToNumber([System.Runtime.InteropServices.In] double numToSwitchTo);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        void SwitchToString([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([System.Runtime.InteropServices.In] double Duration);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([System.Runtime.InteropServices.In] int count);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        
        /// <summary>
        /// IsReady closes the inherited block at DispId 1610743821. Every member below depends on
        /// these 14 slots keeping their order and count.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsReady([System.Runtime.InteropServices.In] bool bBlock);
        
        /// <summary>
        /// The four arguments cross as a BSTR, a BSTR, a VARIANT_BOOL and a double, in that order.
        /// A null string becomes a null BSTR rather than an empty one. The _0 to _3 suffixes follow
        /// argument position.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 AnimateControlPosition([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.BStr)] string propertyPath_0, [System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.BStr)] string scriptingLanguage_1, [System.Runtime.InteropServices.In] bool invokeAsMethod_2, [System.Runtime.InteropServices.In] double minUpdateInterval_3);
        
        /// <summary>
        /// This has exactly the same signature as AnimateControlPosition; only the slot and DispId
        /// (1610809345) differ. Swapping the two declarations would swap which native method each
        /// name calls, and the compiler would not notice.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 AnimateControlPositionPixel([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.BStr)] string propertyPath_0, [System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.BStr)] string scriptingLanguage_1, [System.Runtime.InteropServices.In] bool invokeAsMethod_2, [System.Runtime.InteropServices.In] double minUpdateInterval_3);
        
        /// <summary>
        /// The DispId jumps from 1610809345 to 1610809350, but the vtable slot is still the next
        /// position after AnimateControlPositionPixel. The slot must match native position and the
        /// DispId must match the native id, independently of each other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 Transform([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DATransform2 xf_0);
    }
}

/*
 * Lets managed code call a native dual COM interface through a runtime callable wrapper. Every
 * member is an InternalCall stub with no managed body. The runtime routes each call through the
 * native vtable, or through IDispatch by DispId when the call is late bound. The 14 members repeat
 * the IDABehavior set because the CLR builds this interface's vtable only from what is declared
 * here, so their order fixes the slot each call lands in.
 */
namespace DirectAnimation {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport together with the Guid below means a cast of a COM object to IDAPair sends
    /// QueryInterface for that IID. If the Guid changes, those casts throw InvalidCastException.
    /// The TypeLibType flags only record type-library attributes; the slot layout comes from the
    /// default dual interface type and the member order.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("C46C1BF3-3C52-11D0-9200-848C1D000000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IDAPair : IDABehavior {
        
        /// <summary>
        /// Without PreserveSig, a failing HRESULT surfaces as an exception and the result comes
        /// from the hidden retval slot. The returned BSTR is copied into a managed string and freed
        /// by the marshaller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void Init([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        
        /// <summary>
        /// Importance and the later members typed DABehavior return the base wrapper, not IDAPair.
        /// Code that needs the pair members must cast the result, which runs QueryInterface again.
        /// </summary>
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
        
        /// <summary>
        /// SwitchTo, SwitchToNumber and SwitchToString return nothing, so a native failure reaches
        /// the caller only as an exception. SwitchToString sends a BSTR and SwitchToNumber sends a
        /// plain double.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        void SwitchTo([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        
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
        
        /// <summary>
        /// count crosses as a 32-bit signed integer. The marshaller does not range-check it, so
        /// zero or negative values reach the native object unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([System.Runtime.InteropServices.In] int count);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        
        /// <summary>
        /// Last of the 14 members, whose DispIds run without a gap from 1610743808 to 1610743821.
        /// Both bBlock and the result are marshalled as VARIANT_BOOL, so native -1 reads as true
        /// and 0 as false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsReady([System.Runtime.InteropServices.In] bool bBlock);
    }
}

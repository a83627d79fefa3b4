/*
 * Declares a dual COM interface IDABbox2 that extends IDABehavior and re-declares the same
 * behavior members, with the same DispIds, as IDAArray, but adds no members of its own. Its
 * implementation is an unmanaged object reached through a runtime-callable wrapper.
 */
#pragma warning disable 108
#pragma warning disable 114
namespace DirectAnimation {
    
    
    /// <summary>
    /// The Guid selects this exact interface when a cast queries the object; slots follow
    /// declaration order after IDABehavior's.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("C46C1BCD-3C52-11D0-9200-848C1D000000")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(4176))]
    public interface IDABbox2 : IDABehavior {
        
        /// <summary>
        /// DispIds 1610743808 through 1610743821 match IDAArray's for the same names, so late-bound
        /// calls by id behave alike on both.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetClassName();
        
        /// <summary>
        /// The behavior is passed as an interface pointer; a failing HRESULT becomes an exception
        /// since PreserveSig is not set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void Init([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DABehavior toBvr);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Importance([System.Runtime.InteropServices.In] double relativeImportance);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior RunOnce();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior SubstituteTime([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DANumber xform);
        
        /// <summary>
        /// SwitchTo, SwitchToNumber and SwitchToString accept a behavior, a double or a BSTR, and
        /// all return nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        void SwitchTo([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DABehavior SwitchTo);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        void SwitchToNumber([System.Runtime.InteropServices.In] double numToSwitchTo);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        void SwitchToString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In] string strToSwitchTo);
        
        /// <summary>
        /// The hook is held as a COM reference to the caller's IDABvrHook implementation.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Hook([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] IDABvrHook notifier);
        
        /// <summary>
        /// Duration takes a double, DurationAnim a DANumber behavior; Repeat takes an int count and
        /// RepeatForever none.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Duration([System.Runtime.InteropServices.In] double Duration);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior DurationAnim([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DANumber Duration);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Repeat([System.Runtime.InteropServices.In] int count);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior RepeatForever();
        
        /// <summary>
        /// Passes bBlock by value and returns a bool from the retval slot; unlike IDAArray, no
        /// members follow.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsReady([System.Runtime.InteropServices.In] bool bBlock);
    }
}
#pragma warning restore 108
#pragma warning restore 114

/*
 * Declares a dual COM interface IDAArray that extends IDABehavior, re-declares its behavior
 * operations, and adds indexed access and a length, both expressed as behaviors. Most members
 * return a DABehavior; Init and the three switch methods return nothing, and IsReady returns a
 * bool.
 */
#pragma warning disable 108
#pragma warning disable 114
namespace DirectAnimation {
    
    
    /// <summary>
    /// Vtable slots follow declaration order after IDABehavior's, so members must keep this order
    /// for early-bound calls to reach the right entry.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("D17506C2-6B26-11D0-8914-00C04FC2A0CA")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(4176))]
    public interface IDAArray : IDABehavior {
        
        /// <summary>
        /// The class name comes back as a BSTR turned into a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetClassName();
        
        /// <summary>
        /// Init takes a behavior as an interface pointer and returns nothing, so any failure
        /// surfaces only as an exception from its HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void Init([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DABehavior toBvr);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Importance([System.Runtime.InteropServices.In] double relativeImportance);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior RunOnce();
        
        /// <summary>
        /// The time transform is itself a DANumber, passed as an interface pointer rather than a
        /// plain double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior SubstituteTime([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DANumber xform);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        void SwitchTo([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DABehavior SwitchTo);
        
        /// <summary>
        /// SwitchToNumber and SwitchToString take a plain double or a BSTR, where SwitchTo takes a
        /// behavior.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        void SwitchToNumber([System.Runtime.InteropServices.In] double numToSwitchTo);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        void SwitchToString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In] string strToSwitchTo);
        
        /// <summary>
        /// The notifier is an IDABvrHook passed as an interface pointer, so the object holds a COM
        /// reference to the caller's implementation.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Hook([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] IDABvrHook notifier);
        
        /// <summary>
        /// Duration takes a fixed double, while DurationAnim takes a DANumber behavior.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Duration([System.Runtime.InteropServices.In] double Duration);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior DurationAnim([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DANumber Duration);
        
        /// <summary>
        /// Repeat takes an int count; RepeatForever takes none.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Repeat([System.Runtime.InteropServices.In] int count);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior RepeatForever();
        
        /// <summary>
        /// bBlock is passed by value; the bool result comes from the retval slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsReady([System.Runtime.InteropServices.In] bool bBlock);
        
        /// <summary>
        /// NthAnim takes its index as a DANumber rather than an int, and Length likewise returns a
        /// DANumber; these two sit in a separate DispId range starting at 1610809344.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior NthAnim([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DANumber index_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DANumber Length();
    }
}
#pragma warning restore 108
#pragma warning restore 114

/*
 * Exposes a native dual interface for a three-dimensional point to managed code. It has the shared
 * 14 behavior members, then two members of its own. Project takes a DACamera and returns a
 * DAPoint2, so a result obtained here is used through the two-dimensional point wrapper. Transform
 * takes a DATransform3 and returns a DAPoint3. Each call goes through the runtime callable wrapper
 * by vtable slot or DispId. HRESULT failures are thrown rather than returned.
 */
namespace DirectAnimation {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// IDAPoint3 has its own IID, so casting a three-dimensional point object to IDAPoint2 queries
    /// a different IID and succeeds only if the native object answers it.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("C46C1BD7-3C52-11D0-9200-848C1D000000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IDAPoint3 : IDABehavior {
        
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
        
        /// <summary>
        /// The DANumber argument is a separate COM object passed as an interface pointer. The
        /// wrapper of the returned DABehavior is distinct from this one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        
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
        /// An int here is always 32 bits on both sides of the call, whatever the process bitness.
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
        /// IsReady is the 14th and last inherited slot. Project must come directly after it to land
        /// in the first slot of this interface's own members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsReady([System.Runtime.InteropServices.In] bool bBlock);
        
        /// <summary>
        /// Project's DispId 1610809344 equals Transform's on the path interface. DispIds only need
        /// to be unique within one interface, because late binding resolves them per object.
        /// Project returns the DAPoint2 class type, so no cast is needed to use the two-dimensional
        /// result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 Project([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DACamera cam_0);
        
        /// <summary>
        /// Transform's DispId is 1610809351, not 1610809345. Late-bound callers use that number,
        /// while early-bound callers use the slot that follows Project. Both must agree with the
        /// native interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 Transform([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DATransform3 xf_0);
    }
}

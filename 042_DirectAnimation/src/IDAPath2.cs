/*
 * Gives managed code a COM wrapper for a native dual path interface: the same 14 behavior members,
 * followed by five members of its own. Those five take DATransform2 or IDALineStyle arguments and
 * return DAPath2, DABbox2 or IDAImage objects. Transform and Close are typed as DAPath2, so their
 * results need no cast to reach path members, while the inherited members return DABehavior and do
 * need one. The runtime maps each call to a vtable slot by declaration position, and maps
 * late-bound calls by DispId.
 */
namespace DirectAnimation {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the IID sent to QueryInterface when an object is cast to IDAPath2. It differs
    /// from the pair interface's IID, so a pair object cannot be cast to a path object unless the
    /// native object also answers this IID.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("C46C1BCF-3C52-11D0-9200-848C1D000000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IDAPath2 : IDABehavior {
        
        /// <summary>
        /// These 14 inherited members must stay first and in this order. Inserting anything among
        /// them moves Transform and the four members after it into other slots, so calls would
        /// reach different native methods.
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
        
        /// <summary>
        /// xform is passed as an interface pointer. A null argument goes across as a null pointer,
        /// and only the native side decides what happens then.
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
        
        /// <summary>
        /// Duration takes a plain double and DurationAnim takes a DANumber interface pointer. They
        /// have separate slots and DispIds, so they are not overloads of one native method.
        /// </summary>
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
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsReady([System.Runtime.InteropServices.In] bool bBlock);
        
        /// <summary>
        /// The path members' DispIds start at 1610809344, which is 65536 above the first inherited
        /// id 1610743808, and rise by one to 1610809348 on Close. Late-bound callers depend on
        /// these exact values. A failing HRESULT throws before any DAPath2 is returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 Transform([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] DATransform2 xf_0);
        
        /// <summary>
        /// style_0 is typed as the IDALineStyle interface rather than a class wrapper, so any
        /// object implementing that interface can be passed. The box comes back as a DABbox2
        /// interface pointer wrapped by the runtime.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABbox2 BoundingBox([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] IDALineStyle style_0);
        
        /// <summary>
        /// Fill is the only two-argument member here. Both arguments are In interface pointers, so
        /// nothing is marshalled back into them, and they reach the native side in declaration
        /// order: border_0, then fill_1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage Fill([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] IDALineStyle border_0, [System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] IDAImage fill_1);
        
        /// <summary>
        /// Draw takes the same first argument as Fill without the fill image. Like Fill, it returns
        /// the IDAImage interface type rather than a class wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage Draw([System.Runtime.InteropServices.In, MarshalAs(UnmanagedType.Interface)] IDALineStyle border_0);
        
        /// <summary>
        /// Close takes no arguments and fills the last slot and the highest DispId, 1610809348. Any
        /// member added to the wrapper goes after it so that existing slots stay in place.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 Close();
    }
}

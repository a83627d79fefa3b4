/*
 * Declares managed wrappers for three creatable COM classes in the DirectAnimation type library: a
 * 2D point, a 3D point and a sound. No method has a managed body. Each one is an extern
 * InternalCall, so the runtime forwards a call on an instance to the COM object through the
 * interfaces the class implements. All three classes repeat the same shared members under
 * identical DispIds, then add their own members in a second DispId range. Results come back as COM
 * interface pointers, which the runtime wraps before handing them to the caller.
 */
namespace DirectAnimation {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    /// <summary>
    /// ComImport with the Guid means that constructing this class with new asks COM to create the
    /// object registered under that class id, and construction throws a COMException if no such
    /// class is registered. ClassInterfaceType.None generates no class interface, so only IDAPoint2
    /// and DAPoint2 are exposed to COM.
    /// </summary>
    [ComImport]
    [GuidAttribute("C46C1BC8-3C52-11D0-9200-848C1D000000")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class DAPoint2Class : IDAPoint2, DAPoint2 {
        /// <summary>
        /// Because the return is marked BStr, the marshaler copies the native string into a managed
        /// string and frees the BSTR, so the caller holds only the managed copy.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743808)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetClassName();
        /// <summary>
        /// Returns nothing, so any effect happens inside the COM object. No member in this document
        /// sets PreserveSig, so a failing HRESULT from the object is raised as an exception and
        /// never returned as a code.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743809)]
        public virtual extern void Init([In()] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        /// <summary>
        /// The result is typed only as DABehavior. A caller that needs point members must cast it,
        /// which makes the runtime query the object for that interface and throw
        /// InvalidCastException if the object lacks it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Importance([In()] double relativeImportance);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RunOnce();
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SubstituteTime([In()] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743813)]
        public virtual extern void SwitchTo([In()] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743814)]
        public virtual extern void SwitchToNumber([In()] double numToSwitchTo);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743815)]
        public virtual extern void SwitchToString([In()] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        /// <summary>
        /// The notifier crosses to COM as an interface pointer. A managed object passed here is
        /// exposed through a COM-callable wrapper, so the COM side can call back into managed code
        /// through it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743816)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Hook([In()] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743817)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Duration([In()] double Duration);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior DurationAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        /// <summary>
        /// The managed side does no range check on count, so any int, including zero or a negative
        /// value, reaches the COM object unchanged and is handled there.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Repeat([In()] int count);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RepeatForever();
        /// <summary>
        /// With no MarshalAs attribute, COM interop converts both the bool argument and the bool
        /// result to and from VARIANT_BOOL.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743821)]
        public virtual extern bool IsReady([In()] bool bBlock);
        /// <summary>
        /// Starts the second DispId range, which holds the members specific to this class. Both
        /// strings travel as BSTRs, and a null string is passed across as a null BSTR.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 AnimateControlPosition([In()] [MarshalAs(UnmanagedType.BStr)] string propertyPath_0, [In()] [MarshalAs(UnmanagedType.BStr)] string scriptingLanguage_1, [In()] bool invokeAsMethod_2, [In()] double minUpdateInterval_3);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 AnimateControlPositionPixel([In()] [MarshalAs(UnmanagedType.BStr)] string propertyPath_0, [In()] [MarshalAs(UnmanagedType.BStr)] string scriptingLanguage_1, [In()] bool invokeAsMethod_2, [In()] double minUpdateInterval_3);
        /// <summary>
        /// Its DispId is not adjacent to the two above, so ids in this range cannot be assumed
        /// consecutive. A late-bound caller reaches this member only through the exact id declared
        /// here.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809350)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 Transform([In()] [MarshalAs(UnmanagedType.Interface)] DATransform2 xf_0);
    }
    /// <summary>
    /// Created in the same way as DAPoint2Class but under its own class id. The shared members from
    /// GetClassName to IsReady carry the same DispIds as in DAPoint2Class, so code that calls them
    /// by id works on either wrapper.
    /// </summary>
    [ComImport]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [GuidAttribute("C46C1BD8-3C52-11D0-9200-848C1D000000")]
    public class DAPoint3Class : IDAPoint3, DAPoint3 {
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743808)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetClassName();
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743809)]
        public virtual extern void Init([In()] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Importance([In()] double relativeImportance);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RunOnce();
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SubstituteTime([In()] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743813)]
        public virtual extern void SwitchTo([In()] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743814)]
        public virtual extern void SwitchToNumber([In()] double numToSwitchTo);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743815)]
        public virtual extern void SwitchToString([In()] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743816)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Hook([In()] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743817)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Duration([In()] double Duration);
        /// <summary>
        /// DurationAnim takes the length as a DANumber interface, while Duration above takes a
        /// fixed double. A null DANumber is passed to COM as a null interface pointer.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior DurationAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Repeat([In()] int count);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RepeatForever();
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743821)]
        public virtual extern bool IsReady([In()] bool bBlock);
        /// <summary>
        /// Takes a camera and returns the 2D point wrapper, the only member here that maps one
        /// point type to the other.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 Project([In()] [MarshalAs(UnmanagedType.Interface)] DACamera cam_0);
        /// <summary>
        /// Shares its name with DAPoint2Class.Transform but takes a DATransform3, returns a
        /// DAPoint3 and carries a DispId one higher (1610809351 against 1610809350). The two are
        /// therefore distinct members that late binding tells apart by id.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809351)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint3 Transform([In()] [MarshalAs(UnmanagedType.Interface)] DATransform3 xf_0);
    }
    /// <summary>
    /// Carries the same shared behavior members as the point classes, then four sound members in
    /// pairs, each with an Anim form taking a DANumber and a plain form taking a double, followed
    /// by Loop.
    /// </summary>
    [ComImport]
    [GuidAttribute("C46C1BE4-3C52-11D0-9200-848C1D000000")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class DASoundClass : IDASound, DASound {
        /// <summary>
        /// The DispId matches GetClassName in both point classes, so a late-bound call by id
        /// resolves the same way on every wrapper in this namespace.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743808)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetClassName();
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743809)]
        public virtual extern void Init([In()] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Importance([In()] double relativeImportance);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RunOnce();
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SubstituteTime([In()] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743813)]
        public virtual extern void SwitchTo([In()] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743814)]
        public virtual extern void SwitchToNumber([In()] double numToSwitchTo);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743815)]
        public virtual extern void SwitchToString([In()] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743816)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Hook([In()] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        /// <summary>
        /// Duration here returns DABehavior, not DASound, so reaching the sound members afterwards
        /// needs a cast, which queries the COM object for the interface.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743817)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Duration([In()] double Duration);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior DurationAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Repeat([In()] int count);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RepeatForever();
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743821)]
        public virtual extern bool IsReady([In()] bool bBlock);
        /// <summary>
        /// Each Anim member takes its amount as a DANumber interface pointer, and its plain partner
        /// takes a double under the next DispId. For example, PhaseAnim is 1610809344 and Phase is
        /// 1610809345. Every member in the pair returns a DASound, so its result can go straight
        /// into another sound member.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound PhaseAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber phaseAmt_0);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound Phase([In()] double phaseAmt_0);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809346)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound RateAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber pitchShift_0);
        /// <summary>
        /// The double crosses by value with no conversion or range check, so a zero or negative
        /// pitchShift reaches the COM object as given.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809347)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound Rate([In()] double pitchShift_0);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809348)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound PanAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber panAmt_0);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809349)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound Pan([In()] double panAmt_0);
        /// <summary>
        /// A null gainAmt_0 is passed as a null interface pointer. Whether that is accepted is
        /// decided by the COM object, and a failure surfaces as an exception.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809350)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound GainAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber gainAmt_0);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809351)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound Gain([In()] double gainAmt_0);
        /// <summary>
        /// Takes no arguments and has the highest DispId in this class. Because it returns a
        /// DASound, it can be applied after any of the paired sound members.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809352)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound Loop();
    }
}

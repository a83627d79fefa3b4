#pragma warning disable CS0108, CS0114, CS0649, CS0067, CS1591, CS0169, CS1574, CS1572
#pragma warning disable CS0108
namespace DirectAnimation
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Binds DAUserDataClass to the COM class with this GUID, so new asks COM to create that class.
    /// Because of ClassInterfaceType.None, callers reach it only through IDAUserData and
    /// DAUserData, not through a generated class interface. It carries only the fourteen shared
    /// behavior members.
    /// </summary>
    [GuidAttribute("AF868304-AB0B-11D0-876A-00C04FC29D46")]
    [ComImport()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class DAUserDataClass : IDAUserData, DAUserData
    {
        
        /// <summary>
        /// The interop marshaler copies the BSTR returned by the COM object into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        [DispId(0x60020000)]
        public virtual extern string GetClassName();
        
        /// <summary>
        /// The behavior goes to the COM side as an interface pointer, marshaled in only. No
        /// PreserveSig is set, so a failing HRESULT from this or any member here surfaces as an
        /// exception, not a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        public virtual extern void Init([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DABehavior toBvr);
        
        /// <summary>
        /// The double is passed by value. The result is whatever DABehavior interface the COM
        /// object hands back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020002)]
        public virtual extern DABehavior Importance([InAttribute()] double relativeImportance);
        
        /// <summary>
        /// Takes no arguments and returns the behavior interface produced on the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020003)]
        public virtual extern DABehavior RunOnce();
        
        /// <summary>
        /// The time argument must be a DANumber interface, not a plain double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020004)]
        public virtual extern DABehavior SubstituteTime([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DANumber xform);
        
        /// <summary>
        /// SwitchTo, SwitchToNumber and SwitchToString differ only in argument type. COM has no
        /// overloading, so each variant needs its own name and DispId (0x60020005, 0x60020006,
        /// 0x60020007).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        public virtual extern void SwitchTo([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DABehavior SwitchTo);
        
        /// <summary>
        /// Passes a plain double by value, where SwitchTo takes a behavior interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020006)]
        public virtual extern void SwitchToNumber([InAttribute()] double numToSwitchTo);
        
        /// <summary>
        /// The managed string is marshaled in as a BSTR for the length of the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        public virtual extern void SwitchToString([InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string strToSwitchTo);
        
        /// <summary>
        /// When a managed object implementing IDABvrHook is passed, the runtime hands the COM side
        /// a COM-callable wrapper for it, so the COM object can call back into managed code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        public virtual extern DABehavior Hook([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] IDABvrHook notifier);
        
        /// <summary>
        /// Duration takes a fixed double, while DurationAnim takes a DANumber interface. The two
        /// are separate COM members with adjacent DispIds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020009)]
        public virtual extern DABehavior Duration([InAttribute()] double Duration);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6002000A)]
        public virtual extern DABehavior DurationAnim([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DANumber Duration);
        
        /// <summary>
        /// The count crosses as a 32-bit signed int. The wrapper does not check negative or zero
        /// values; the COM object decides what they do.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6002000B)]
        public virtual extern DABehavior Repeat([InAttribute()] int count);
        
        /// <summary>
        /// Takes no count, unlike Repeat.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6002000C)]
        public virtual extern DABehavior RepeatForever();
        
        /// <summary>
        /// In COM interop, bool is marshaled by default as VARIANT_BOOL, both for the bBlock
        /// argument and for the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000D)]
        public virtual extern bool IsReady([InAttribute()] bool bBlock);
    }

    /// <summary>
    /// Binds DAVector2Class to its COM class by GUID. It is creatable with new and reachable only
    /// through IDAVector2 and DAVector2. It repeats the fourteen behavior members and adds six 2D
    /// vector operations.
    /// </summary>
    [GuidAttribute("C46C1BCA-3C52-11D0-9200-848C1D000000")]
    [ComImport()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class DAVector2Class : IDAVector2, DAVector2
    {
        
        /// <summary>
        /// The shared members repeat DAUserDataClass's declarations with the same DispIds. Each
        /// signature must still match the interface this class implements.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        [DispId(0x60020000)]
        public virtual extern string GetClassName();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        public virtual extern void Init([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DABehavior toBvr);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020002)]
        public virtual extern DABehavior Importance([InAttribute()] double relativeImportance);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020003)]
        public virtual extern DABehavior RunOnce();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020004)]
        public virtual extern DABehavior SubstituteTime([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DANumber xform);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        public virtual extern void SwitchTo([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DABehavior SwitchTo);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020006)]
        public virtual extern void SwitchToNumber([InAttribute()] double numToSwitchTo);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        public virtual extern void SwitchToString([InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string strToSwitchTo);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        public virtual extern DABehavior Hook([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] IDABvrHook notifier);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020009)]
        public virtual extern DABehavior Duration([InAttribute()] double Duration);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6002000A)]
        public virtual extern DABehavior DurationAnim([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DANumber Duration);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6002000B)]
        public virtual extern DABehavior Repeat([InAttribute()] int count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6002000C)]
        public virtual extern DABehavior RepeatForever();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000D)]
        public virtual extern bool IsReady([InAttribute()] bool bBlock);
        
        /// <summary>
        /// Returns a DAVector2 interface, so the result can take further vector calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60030002)]
        public virtual extern DAVector2 Normalize();
        
        /// <summary>
        /// MulAnim takes the scalar as a DANumber interface, and Mul takes it as a double. Each
        /// returns a DAVector2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60030003)]
        public virtual extern DAVector2 MulAnim([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DANumber scalar_0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60030004)]
        public virtual extern DAVector2 Mul([InAttribute()] double scalar_0);
        
        /// <summary>
        /// DivAnim and Div follow the same split as MulAnim and Mul. Nothing in the wrapper checks
        /// for a zero divisor; the COM object decides what happens.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60030005)]
        public virtual extern DAVector2 DivAnim([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DANumber scalar_0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60030006)]
        public virtual extern DAVector2 Div([InAttribute()] double scalar_0);
        
        /// <summary>
        /// Takes a DATransform2 interface. Its DispId 0x6003000B does not follow on from
        /// 0x60030006; these ids must equal the COM type's own, so they are not renumbered to close
        /// the gap.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6003000B)]
        public virtual extern DAVector2 Transform([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DATransform2 xf_0);
    }

    /// <summary>
    /// Binds DAVector3Class to its COM class by GUID. It has the same shape as DAVector2Class, but
    /// its vector operations take and return 3D interfaces.
    /// </summary>
    [GuidAttribute("C46C1BDA-3C52-11D0-9200-848C1D000000")]
    [ComImport()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class DAVector3Class : IDAVector3, DAVector3
    {
        
        /// <summary>
        /// These fourteen behavior members keep the same DispIds as in the other two classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        [DispId(0x60020000)]
        public virtual extern string GetClassName();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        public virtual extern void Init([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DABehavior toBvr);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020002)]
        public virtual extern DABehavior Importance([InAttribute()] double relativeImportance);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020003)]
        public virtual extern DABehavior RunOnce();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020004)]
        public virtual extern DABehavior SubstituteTime([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DANumber xform);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        public virtual extern void SwitchTo([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DABehavior SwitchTo);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020006)]
        public virtual extern void SwitchToNumber([InAttribute()] double numToSwitchTo);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        public virtual extern void SwitchToString([InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string strToSwitchTo);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        public virtual extern DABehavior Hook([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] IDABvrHook notifier);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60020009)]
        public virtual extern DABehavior Duration([InAttribute()] double Duration);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6002000A)]
        public virtual extern DABehavior DurationAnim([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DANumber Duration);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6002000B)]
        public virtual extern DABehavior Repeat([InAttribute()] int count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6002000C)]
        public virtual extern DABehavior RepeatForever();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000D)]
        public virtual extern bool IsReady([InAttribute()] bool bBlock);
        
        /// <summary>
        /// Returns a DAVector3 interface rather than a DAVector2, so 3D results stay typed as 3D.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60030002)]
        public virtual extern DAVector3 Normalize();
        
        /// <summary>
        /// MulAnim takes a DANumber interface, while Mul takes a plain double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60030003)]
        public virtual extern DAVector3 MulAnim([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DANumber scalar_0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60030004)]
        public virtual extern DAVector3 Mul([InAttribute()] double scalar_0);
        
        /// <summary>
        /// DivAnim takes a DANumber interface and Div a plain double. As with Mul, no zero check
        /// happens on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60030005)]
        public virtual extern DAVector3 DivAnim([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DANumber scalar_0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x60030006)]
        public virtual extern DAVector3 Div([InAttribute()] double scalar_0);
        
        /// <summary>
        /// Takes a DATransform3 interface, and its DispId is 0x6003000D rather than the 0x6003000B
        /// used by DAVector2Class.Transform. Copying this declaration between the vector classes
        /// must keep each DispId as it stands.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        [DispId(0x6003000D)]
        public virtual extern DAVector3 Transform([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] DATransform3 xf_0);
    }
}

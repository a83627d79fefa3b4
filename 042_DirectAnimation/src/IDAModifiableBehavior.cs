/*
 * Declares a COM interface, bound by its GUID to a native object, whose added members read and
 * replace a current behavior and switch to a new one with flags. As in the sibling interfaces, the
 * IDABehavior members are declared again first, in their original order, so the vtable slots line
 * up. The added members follow in slot order, so none of them can be moved above an inherited
 * member.
 */
namespace DirectAnimation
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("FC54BEAB-5B12-11D1-8E7B-00C04FC29D46")]
    [ComImport]
    [TypeLibType(0x1040)]
    public interface IDAModifiableBehavior : IDABehavior
    {
        /// <summary>
        /// Attribute order inside each group varies from member to member and has no effect; only
        /// the order of the members themselves sets the vtable.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020000)]
        string GetClassName();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DABehavior Importance([In] double relativeImportance);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020003)]
        DABehavior RunOnce();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020004)]
        DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(0x60020005)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchTo([In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020006)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020009)]
        DABehavior Duration([In] double Duration);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DABehavior DurationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [DispId(0x6002000b)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000c)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DABehavior RepeatForever();
        [DispId(0x6002000d)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// The getter and the setter share one DispId, so a late-bound caller sees them as a single
        /// property with a get and a put.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030000)]
        [SpecialName]
        DABehavior get_CurrentBehavior();
        /// <summary>
        /// UnmanagedType.Struct on an object argument marshals it as a VARIANT, so the setter
        /// accepts a value of any type, while the getter is typed as DABehavior.
        /// </summary>
        [DispId(0x60030000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_CurrentBehavior([In, MarshalAs(UnmanagedType.Struct)] object bvr);
        /// <summary>
        /// Unlike SwitchTo, this also takes dwFlags, passed unchanged as a 32-bit unsigned value;
        /// the native object decides what the bits mean. Its DispId continues the 0x60030000 range
        /// used by the CurrentBehavior pair.
        /// </summary>
        [DispId(0x60030002)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToEx([In, MarshalAs(UnmanagedType.Interface)] DABehavior newBvr, [In] uint dwFlags);
    }
}

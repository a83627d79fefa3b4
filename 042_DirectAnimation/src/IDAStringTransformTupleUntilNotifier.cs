/*
 * Declares COM interop views of five DirectAnimation interfaces so managed code can call the
 * native objects through their vtables. IDAString, IDATransform2, IDATuple and IDATransform3 each
 * repeat the IDABehavior members, with DispIds 0x60020000 to 0x6002000d, before adding their own
 * members from DispId 0x60030000. IDAUntilNotifier stands alone with a single Notify member. None
 * of these interfaces holds state. Each call goes straight to the COM object behind the runtime
 * callable wrapper, so the declared member order must match the native vtable exactly.
 */
namespace DirectAnimation {
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid means that casting a wrapped COM object to IDAString makes the
    /// runtime query for that interface ID. TypeLibType 4176 is 0x1050, the FHidden, FDual and
    /// FDispatchable flags.
    /// </summary>
    [ComImport()]
    [Guid("C46C1BC3-3C52-11D0-9200-848C1D000000")]
    [TypeLibType(4176)]
    public interface IDAString : IDABehavior {
        /// <summary>
        /// A C# interface does not place inherited members in its own vtable, so the IDABehavior
        /// members are declared again here in the same order. Moving, removing or inserting any of
        /// them shifts every later slot and sends calls to the wrong native method.
        /// </summary>
        [DispId(0x60020000)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        [DispId(0x60020001)]
        void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [DispId(0x60020003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(0x60020005)]
        void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(0x60020006)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [DispId(0x60020008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [DispId(0x60020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([In] double Duration);
        [DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [DispId(0x6002000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [DispId(0x6002000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        [DispId(0x6002000d)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// This is the first member of IDAString's own block, DispId 0x60030000, so its slot comes
        /// right after the fourteen repeated behavior members.
        /// </summary>
        [DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Extract();
        /// <summary>
        /// Both strings are marshalled as BSTRs, and the bool and double are passed by value. The
        /// result comes back as a DAString interface pointer wrapped by the runtime.
        /// </summary>
        [DispId(0x60030001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAString AnimateProperty([In] [MarshalAs(UnmanagedType.BStr)] string propertyPath_0, [In] [MarshalAs(UnmanagedType.BStr)] string scriptingLanguage_1, [In] bool invokeAsMethod_2, [In] double minUpdateInterval_3);
    }

    /// <summary>
    /// IDATransform2 uses the same layout as IDAString: the repeated behavior block first, then one
    /// member of its own.
    /// </summary>
    [ComImport()]
    [Guid("C46C1BCB-3C52-11D0-9200-848C1D000000")]
    [TypeLibType(4176)]
    public interface IDATransform2 : IDABehavior {
        [DispId(0x60020000)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        [DispId(0x60020001)]
        void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [DispId(0x60020003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(0x60020005)]
        void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(0x60020006)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [DispId(0x60020008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [DispId(0x60020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([In] double Duration);
        [DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [DispId(0x6002000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [DispId(0x6002000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        [DispId(0x6002000d)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// Inverse returns the DATransform2 wrapper type, not the IDATransform2 interface, so the
        /// result can be used without a further cast.
        /// </summary>
        [DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Inverse();
    }

    /// <summary>
    /// IDATuple follows the same vtable rule, and its own member, Nth, starts the 0x60030000 block.
    /// </summary>
    [ComImport()]
    [Guid("5DFB2650-9668-11D0-B17B-00C04FC2A0CA")]
    [TypeLibType(4176)]
    public interface IDATuple : IDABehavior {
        [DispId(0x60020000)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        [DispId(0x60020001)]
        void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [DispId(0x60020003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(0x60020005)]
        void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(0x60020006)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [DispId(0x60020008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [DispId(0x60020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([In] double Duration);
        [DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [DispId(0x6002000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [DispId(0x6002000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        [DispId(0x6002000d)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// The index is passed as a 32-bit int. The element comes back typed only as DABehavior, so
        /// callers must cast it to the concrete behavior interface they expect.
        /// </summary>
        [DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Nth([In] int index_0);
    }

    /// <summary>
    /// IDATransform3 owns three vtable slots after the repeated behavior block: Inverse, one
    /// skipped slot, then ParallelTransform2.
    /// </summary>
    [ComImport()]
    [Guid("C46C1BDB-3C52-11D0-9200-848C1D000000")]
    [TypeLibType(4176)]
    public interface IDATransform3 : IDABehavior {
        [DispId(0x60020000)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        [DispId(0x60020001)]
        void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [DispId(0x60020003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(0x60020005)]
        void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(0x60020006)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [DispId(0x60020008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [DispId(0x60020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([In] double Duration);
        [DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [DispId(0x6002000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [DispId(0x6002000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        [DispId(0x6002000d)]
        bool IsReady([In] bool bBlock);
        [DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Inverse();
        /// <summary>
        /// The runtime reads a member named _VtblGap followed by a sequence number, an underscore
        /// and a count as a placeholder, and skips that many slots. Here the count is 1. Renaming
        /// this member or giving it a signature turns it into a callable method and shifts
        /// ParallelTransform2 onto the wrong slot.
        /// </summary>
        void _VtblGap1_1();
        /// <summary>
        /// The vtable slot of DispId 0x60030001, between Inverse and this member, is held by
        /// _VtblGap1_1, so this member keeps its slot.
        /// </summary>
        [DispId(0x60030002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 ParallelTransform2();
    }

    /// <summary>
    /// TypeLibType 0x1040 sets only FDual and FDispatchable, without the FHidden flag used by the
    /// behavior interfaces above. IDAUntilNotifier inherits nothing from IDABehavior, so Notify is
    /// its only slot.
    /// </summary>
    [ComImport()]
    [TypeLibType(0x1040)]
    [Guid("3F3DA01A-4705-11D0-8710-00C04FC29D46")]
    public interface IDAUntilNotifier {
        /// <summary>
        /// All three arguments and the result are passed as interface pointers. The view arrives as
        /// the IDAView interface, while the two behaviors arrive as DABehavior wrappers.
        /// </summary>
        [DispId(0x60020000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Notify([In] [MarshalAs(UnmanagedType.Interface)] DABehavior eventData, [In] [MarshalAs(UnmanagedType.Interface)] DABehavior curRunningBvr, [In] [MarshalAs(UnmanagedType.Interface)] IDAView curView);
    }
}

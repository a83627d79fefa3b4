/*
 * Declares the managed view of a COM dual interface whose read-only properties describe one query
 * result: several strings, two integers, two flags, a tagQR_NAVMODEL value, a priority and a full
 * path. Every member is a getter with no managed body. The runtime forwards each call to the COM
 * object, through the vtable for early-bound callers or through IDispatch with the listed DispId
 * for late-bound ones. No member takes arguments or changes state, so the properties can be read
 * in any order.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid must equal the interface identifier the COM server implements; if it differs,
    /// casting the object to this interface fails with an InvalidCastException at runtime.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual), Guid("833E4110-AFF7-4AC3-AAC2-9F24C1457BCE")]
    public interface IPCHQueryResult
    {
        /// <summary>
        /// For a dual interface, declaration order sets the vtable slots, so keep members in this
        /// order and add new ones only at the end. The DispId on each property and the one on its
        /// getter must agree.
        /// </summary>
        [DispId(0x8010400)]
        string Category { [DispId(0x8010400), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x8010401)]
        string Entry { [DispId(0x8010401), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x8010402)]
        string TopicURL { [DispId(0x8010402), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x8010403)]
        string IconURL { [DispId(0x8010403), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x8010404)]
        string Title { [DispId(0x8010404), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x8010405)]
        string Description { [DispId(0x8010405), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x8010406)]
        int Type { [DispId(0x8010406), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x8010407)]
        int Pos { [DispId(0x8010407), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x8010408)]
        bool Visible { [DispId(0x8010408), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x8010409)]
        bool Subsite { [DispId(0x8010409), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x801040a)]
        tagQR_NAVMODEL NavigationModel { [DispId(0x801040a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x801040b)]
        int Priority { [DispId(0x801040b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        /// <summary>
        /// This DispId breaks from the consecutive run above it, but it must still match the
        /// server's type library, so do not renumber it to close the gap.
        /// </summary>
        [DispId(0x8010420)]
        string FullPath { [DispId(0x8010420), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
    }
}

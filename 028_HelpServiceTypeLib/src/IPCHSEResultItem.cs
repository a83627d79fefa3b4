/*
 * Exposes one search result through a read-only COM dual interface. It carries a string title,
 * URI, location and description, an integer content type and hit count, and a double rank. Each
 * getter is forwarded to the COM object, and the strings come back as BSTRs that are converted to
 * managed strings.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual), Guid("833E4162-AFF7-4AC3-AAC2-9F24C1457BCE")]
    public interface IPCHSEResultItem
    {
        [DispId(0x8040200)]
        string Title { [DispId(0x8040200), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x8040201)]
        string URI { [DispId(0x8040201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x8040202)]
        int ContentType { [DispId(0x8040202), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x8040203)]
        string Location { [DispId(0x8040203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x8040204)]
        int Hits { [DispId(0x8040204), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        /// <summary>
        /// Rank is the only floating-point member and is marshaled as a COM double, so compare or
        /// sort it as a double, not as an integer.
        /// </summary>
        [DispId(0x8040205)]
        double Rank { [DispId(0x8040205), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x8040206)]
        string Description { [DispId(0x8040206), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
    }
}

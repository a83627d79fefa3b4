/*
 * Exposes a COM dual interface that reports a string SKU and an integer language, returns a file
 * list as a VARIANT, and hands out a database or a named file as raw IUnknown pointers. Callers
 * must cast those returned objects to whatever interface they need, because nothing here declares
 * their type.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("833E4201-AFF7-4AC3-AAC2-9F24C1457BCE"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual)]
    public interface IPCHRemoteHelpContents
    {
        [DispId(0x8000100)]
        string SKU { [DispId(0x8000100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x8000101)]
        int Language { [DispId(0x8000101), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// MarshalAs Struct means the value arrives as a VARIANT and is converted to whatever
        /// managed object it holds.
        /// </summary>
        [DispId(0x8000102)]
        object ListOfFiles { [DispId(0x8000102), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        [DispId(0x8000110), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetDatabase();
        [DispId(0x8000111), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetFile([In, MarshalAs(UnmanagedType.BStr)] string bstrFilename);
    }
}

/*
 * Declares a COM dispatch interface for a details dialog that shows virus or event details for a
 * log line, and can refresh that dialog.
 */
namespace LDVPCTLSLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("FC894626-B91D-11D1-8254-00A0C95C0756"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DLDVPVirusDetails
    {
        /// <summary>
        /// Members are invoked through IDispatch by dispatch ID, so each DispId must match the
        /// control's own, whatever the order of the methods here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(1)]
        void UpdateDialog(int lPrevNextFlag, [MarshalAs(UnmanagedType.BStr)] string szLogLine);
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(2)]
        bool ShowVirusDetails(int lPrevNextFlag, [MarshalAs(UnmanagedType.BStr)] string szLogLine);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3), PreserveSig]
        bool ShowEventDetails(int lPrevNextFlag, [MarshalAs(UnmanagedType.BStr)] string szLogLine);
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall), PreserveSig]
        void AboutBox();
    }
}

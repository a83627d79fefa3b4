/*
 * Declares a COM dispatch interface for an update-manager control that opens its dialog, adds a
 * server and shows an about box.
 */
namespace LDVPCTLSLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("D99C2AD8-AE36-11D1-8220-00A0C95C0756"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DLDVPUpdateManager
    {
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(2)]
        int ShowUpdateManagerDlg();
        /// <summary>
        /// The server name is marshalled as a BSTR, and the int result is returned unchanged
        /// instead of being thrown.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(3)]
        int AddComputer([MarshalAs(UnmanagedType.BStr)] string lpszServer);
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(-552)]
        void AboutBox();
    }
}

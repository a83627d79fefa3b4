/*
 * Declares a COM dispatch interface for an update-setup control that configures a connection,
 * downloads an update and shows an about box.
 */
namespace LDVPCTLSLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("407FE4A8-5D36-11D2-80D5-00A0C9749E83"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DLDVPUpdateSetup
    {
        /// <summary>
        /// PreserveSig leaves the int result for the caller to check.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2), PreserveSig]
        int ConfigureConnection();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        int DownloadUpdate();
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(-552)]
        void AboutBox();
    }
}

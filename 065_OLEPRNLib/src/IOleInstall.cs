/*
 * Defines the dual interface behind OleInstallClass: InstallPrinter takes two BSTR arguments,
 * pbstrUncName and pbstrUrl, and OpenPrintersFolder takes none. Install events arrive through
 * _InstallEvent, not through this interface.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("C3701883-B39B-11D1-9D68-00C04FC30DF6"), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual), ComImport]
    public interface IOleInstall
    {
        /// <summary>
        /// PreserveSig is not set, so a failing HRESULT from the COM side surfaces as an exception.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InstallPrinter([MarshalAs(UnmanagedType.BStr)] string pbstrUncName, [MarshalAs(UnmanagedType.BStr)] string pbstrUrl);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OpenPrintersFolder();
    }
}

/*
 * Declares the creatable COM class for IOleInstall and names _InstallEvent as its source
 * interface. This lets the runtime raise that interface's callbacks as the .NET events OnProgress
 * and InstallError.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("C3701884-B39B-11D1-9D68-00C04FC30DF6"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("OLEPRNLib._InstallEvent\0\0"), ComImport]
    public class OleInstallClass : IOleInstall, OleInstall, _InstallEvent_Event
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        public virtual extern void InstallPrinter([MarshalAs(UnmanagedType.BStr)] string pbstrUncName, [MarshalAs(UnmanagedType.BStr)] string pbstrUrl);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        public virtual extern void OpenPrintersFolder();
        /// <summary>
        /// Handlers added here are called with the integer progress value from the OnProgress
        /// callback.
        /// </summary>
        public virtual extern event _InstallEvent_OnProgressEventHandler OnProgress;
        /// <summary>
        /// Handlers added here are called with the integer error code from the InstallError
        /// callback.
        /// </summary>
        public virtual extern event _InstallEvent_InstallErrorEventHandler InstallError;
    }
}

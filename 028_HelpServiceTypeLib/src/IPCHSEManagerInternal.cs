/*
 * Declares a COM dual interface that IPCHSEWrapperInternal.SECallbackInterface receives. It is
 * used to report a finished wrapper item with an integer success value, to ask about network or
 * destination reachability, and to log a text record.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("833E4163-AFF7-4AC3-AAC2-9F24C1457BCE"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual)]
    public interface IPCHSEManagerInternal
    {
        [DispId(0x8040401), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void WrapperComplete([In] int lSucceeded, [In, MarshalAs(UnmanagedType.Interface)] IPCHSEWrapperItem pIPCHSEWICompleted);
        /// <summary>
        /// The answer comes back through the out parameter because the method is not PreserveSig; a
        /// failing HRESULT is raised as a COMException instead.
        /// </summary>
        [DispId(0x8040410), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void IsNetworkAlive(out bool pvbVar);
        [DispId(0x8040411), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void IsDestinationReachable([In, MarshalAs(UnmanagedType.BStr)] string bstrDestination, out bool pvbVar);
        [DispId(0x8040420), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LogRecord([In, MarshalAs(UnmanagedType.BStr)] string bstrRecord);
    }
}

/*
 * Declares a dual COM interface for an intercom client. Callers set callbacks for voice connect,
 * disconnect and disable, set or read SamplingRate, and drive the session with Connect,
 * Disconnect, RunSetupWizard and Exit.
 */
namespace HelpCenterTypeLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("FC7D9E60-3F9E-11d3-93C0-00C04F72DAF7")]
    public interface ISAFIntercomClient
    {
        /// <summary>
        /// The three on* properties are set-only, and each value is marshaled as an IDispatch
        /// pointer, so it must be a COM-visible object.
        /// </summary>
        [DispId(0x8100d28)]
        object onVoiceConnected { [param: In, MarshalAs(UnmanagedType.IDispatch)] [DispId(0x8100d28)] set; }
        [DispId(0x8100d29)]
        object onVoiceDisconnected { [param: MarshalAs(UnmanagedType.IDispatch), In] [DispId(0x8100d29)] set; }
        [DispId(0x8100d2a)]
        object onVoiceDisabled { [DispId(0x8100d2a)] [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }
        [DispId(0x8100d31)]
        int SamplingRate { [param: In] [DispId(0x8100d31)] set; [DispId(0x8100d31)] get; }
        [DispId(0x8100d21)]
        void Connect([In, MarshalAs(UnmanagedType.BStr)] string bstrIP, [In, MarshalAs(UnmanagedType.BStr)] string bstrKey);
        [DispId(0x8100d22)]
        void Disconnect();
        [DispId(0x8100d30)]
        void RunSetupWizard();
        [DispId(0x8100e25)]
        void Exit();
    }
}

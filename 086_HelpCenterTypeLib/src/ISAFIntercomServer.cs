/*
 * Declares the server counterpart of the intercom client interface, with the same callback and
 * SamplingRate properties. It has Listen, which returns a BSTR, in place of Connect.
 */
namespace HelpCenterTypeLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("FC7D9E62-3F9E-11d3-93C0-00C04F72DAF7")]
    public interface ISAFIntercomServer
    {
        /// <summary>
        /// These DispIds differ from the client's, so late-bound calls cannot treat the two
        /// interfaces as interchangeable even where names match.
        /// </summary>
        [DispId(0x8100e29)]
        object onVoiceConnected { [param: In, MarshalAs(UnmanagedType.IDispatch)] [DispId(0x8100e29)] set; }
        [DispId(0x8100e2a)]
        object onVoiceDisconnected { [DispId(0x8100e2a)] [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }
        [DispId(0x8100e2b)]
        object onVoiceDisabled { [DispId(0x8100e2b)] [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }
        [DispId(0x8100e31)]
        int SamplingRate { [DispId(0x8100e31)] [param: In] set; [DispId(0x8100e31)] get; }
        [DispId(0x8100e20)] [return: MarshalAs(UnmanagedType.BStr)]
        string Listen();
        [DispId(0x8100e22)]
        void Disconnect();
        [DispId(0x8100e30)]
        void RunSetupWizard();
        [DispId(0x8100e26)]
        void Exit();
    }
}

/*
 * Binds a COM coclass whose extern StartUrlCheck and Abort calls forward to the COM object. Its
 * events come through the DPCHConnectionCheckEvents source interface.
 */
namespace HelpCenterTypeLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("FC7D9E07-3F9E-11d3-93C0-00C04F72DAF7"), ComSourceInterfaces("HelpCenterTypeLib.DPCHConnectionCheckEvents\0\0"), ClassInterface(ClassInterfaceType.None)]
    public partial class PCHConnectionCheckClass : IPCHConnectionCheck, PCHConnectionCheck, DPCHConnectionCheckEvents_Event
    {
        /// <summary>
        /// vCtx is marshaled as a VARIANT, so any value a VARIANT can carry may be passed.
        /// </summary>
        [DispId(0x8100c50)]
        public virtual extern void StartUrlCheck([MarshalAs(UnmanagedType.BStr), In] string bstrURL, [MarshalAs(UnmanagedType.Struct), In] object vCtx);
        [DispId(0x8100c51)]
        public virtual extern void Abort();
    }
}

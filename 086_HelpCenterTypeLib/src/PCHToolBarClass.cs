/*
 * Binds a creatable COM coclass whose events arrive through DPCHToolBarEvents. SetState and
 * SetVisibility forward straight to the COM object.
 */
namespace HelpCenterTypeLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("FC7D9E08-3F9E-11d3-93C0-00C04F72DAF7"), TypeLibType(TypeLibTypeFlags.FCanCreate), ComSourceInterfaces("HelpCenterTypeLib.DPCHToolBarEvents\0\0")]
    public partial class PCHToolBarClass : IPCHToolBar, PCHToolBar, DPCHToolBarEvents_Event
    {
        /// <summary>
        /// Both methods pass a BSTR text and a bool flag, which is marshaled as COM's default
        /// VARIANT_BOOL.
        /// </summary>
        [DispId(0x8100b08)]
        public virtual extern void SetState([MarshalAs(UnmanagedType.BStr), In] string bstrText, [In] bool fEnabled);
        [DispId(0x8100b09)]
        public virtual extern void SetVisibility([MarshalAs(UnmanagedType.BStr), In] string bstrText, [In] bool fVisible);
    }
}

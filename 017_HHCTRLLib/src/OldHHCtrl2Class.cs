/*
 * Declares a third creatable COM class mirroring HHCtrlClass. It exposes the same IHHCtrl calls
 * and Click event but is bound to its own Guid.
 */
using System;
using System.Runtime.InteropServices;

namespace HHCTRLLib
{
    /// <summary>
    /// No class interface is generated; events come from the _HHCtrlEvents source interface listed
    /// here.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("HHCTRLLib._HHCtrlEvents\0\0")]
    [Guid("41B23C28-488E-4E5C-ACE2-BB0BBABE99E8")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public class OldHHCtrl2Class : IHHCtrl, OldHHCtrl2, _HHCtrlEvents_Event
    {
        [DispId(5)]
        public virtual extern void Click();

        [DispId(9)]
        public virtual extern void HHClick();

        [DispId(6)]
        public virtual extern void Print();

        [DispId(4)]
        public virtual extern void syncURL([MarshalAs(UnmanagedType.BStr)] string pszUrl);

        /// <summary>
        /// Both parameters are forwarded as 32-bit values to dispatch id 7.
        /// </summary>
        [DispId(7)]
        public virtual extern void TCard([ComAliasName("HHCTRLLib.UINT_PTR")] uint wParam, [ComAliasName("HHCTRLLib.LONG_PTR")] int lParam);

        [DispId(8)]
        public virtual extern void TextPopup([MarshalAs(UnmanagedType.BStr)] string pszText, [MarshalAs(UnmanagedType.BStr)] string pszFont, int horzMargins, int vertMargins, uint clrForeground, uint clrBackground);

        /// <summary>
        /// Attaching a handler subscribes it to the Click callback raised through _HHCtrlEvents.
        /// </summary>
        public virtual extern event _HHCtrlEvents_ClickEventHandler _HHCtrlEvents_Event_Click;
    }
}

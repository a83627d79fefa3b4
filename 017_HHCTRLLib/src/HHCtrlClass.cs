/*
 * Declares a creatable COM class whose methods have no managed body: the runtime creates the COM
 * object registered under this Guid and forwards each call to it. Its Click event is tied to the
 * _HHCtrlEvents source interface.
 */
using System;
using System.Runtime.InteropServices;

namespace HHCTRLLib
{
    /// <summary>
    /// ClassInterface None generates no class interface, so COM clients see only the implemented
    /// interfaces. ComSourceInterfaces takes a double-null-terminated list of event interfaces.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("52A2AAAE-085D-4187-97EA-8C30DB990436")]
    [ComSourceInterfaces("HHCTRLLib._HHCtrlEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public class HHCtrlClass : IHHCtrl, HHCtrl, _HHCtrlEvents_Event
    {
        [DispId(5)]
        public virtual extern void Click();

        [DispId(9)]
        public virtual extern void HHClick();

        [DispId(6)]
        public virtual extern void Print();

        [DispId(4)]
        public virtual extern void syncURL([MarshalAs(UnmanagedType.BStr)] string pszUrl);

        [DispId(7)]
        public virtual extern void TCard([ComAliasName("HHCTRLLib.UINT_PTR")] uint wParam, [ComAliasName("HHCTRLLib.LONG_PTR")] int lParam);

        /// <summary>
        /// Colours go across as unsigned 32-bit values and margins as signed ints.
        /// </summary>
        [DispId(8)]
        public virtual extern void TextPopup([MarshalAs(UnmanagedType.BStr)] string pszText, [MarshalAs(UnmanagedType.BStr)] string pszFont, int horzMargins, int vertMargins, uint clrForeground, uint clrBackground);

        /// <summary>
        /// Handlers added here are called back with the string from the source interface's Click.
        /// </summary>
        public virtual extern event _HHCtrlEvents_ClickEventHandler _HHCtrlEvents_Event_Click;
    }
}

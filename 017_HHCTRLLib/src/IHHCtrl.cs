/*
 * Dual COM interface implemented by all three control classes in this library.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace HHCTRLLib
{
    /// <summary>
    /// FDual plus FDispatchable lets callers bind early through the vtable or late through
    /// IDispatch by the DispId values below.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("ADB880A1-D8FF-11CF-9377-00AA003B7A11")]
    [ComImport]
    public interface IHHCtrl
    {
        [DispId(5)]
        void Click();

        [DispId(9)]
        void HHClick();

        [DispId(6)]
        void Print();

        /// <summary>
        /// The string is marshalled as a COM BSTR.
        /// </summary>
        [DispId(4)]
        void syncURL([MarshalAs(UnmanagedType.BStr)] string pszUrl);

        [DispId(7)]
        void TCard([ComAliasName("HHCTRLLib.UINT_PTR")] uint wParam, [ComAliasName("HHCTRLLib.LONG_PTR")] int lParam);

        [DispId(8)]
        void TextPopup([MarshalAs(UnmanagedType.BStr)] string pszText, [MarshalAs(UnmanagedType.BStr)] string pszFont, int horzMargins, int vertMargins, uint clrForeground, uint clrBackground);
    }
}

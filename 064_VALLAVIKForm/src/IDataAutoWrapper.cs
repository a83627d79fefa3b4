/*
 * Declares a runtime-implemented COM interface for a data object that holds text by format, moves
 * it to and from the clipboard and starts a drag. Text crosses as BSTR strings and formats as
 * VARIANTs. The DispIds rise by one in declaration order.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace VALLAVIKForm
{
    [Guid("E205BEC0-692D-11D2-8D1B-006008319779")]
    [TypeLibType(4304)]
    [ComImport]
    public interface IDataAutoWrapper
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743808)]
        void Clear();

        /// <summary>
        /// Returns a bool for the format given as a VARIANT. GetText and SetText let the caller
        /// leave Format out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743809)]
        bool GetFormat([In][MarshalAs(UnmanagedType.Struct)] object Format);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743810)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetText(
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object Format);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743811)]
        void SetText(
            [In][MarshalAs(UnmanagedType.BStr)] string Text,
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object Format);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743812)]
        void PutInClipboard();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743813)]
        void GetFromClipboard();

        /// <summary>
        /// The result is an fmDropEffect value, and the OKEffect VARIANT may be omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743814)]
        fmDropEffect StartDrag(
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object OKEffect);
    }
}

/*
 * Defines the dual interface behind OleCvtClass. It has a page-start hook that takes an IUnknown,
 * a page-end hook, and three read-only parameterized properties that each take a source string and
 * return a BSTR.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("65303442-AD66-11D1-9D65-00C04FC30DF6"), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual)]
    public interface IOleCvt
    {
        /// <summary>
        /// The IUnknown argument goes to the COM object as a raw interface pointer, not wrapped in
        /// a VARIANT.
        /// </summary>
        [DispId(1610743808), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnStartPage([MarshalAs(UnmanagedType.IUnknown), In] object piUnk);
        [DispId(1610743809), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnEndPage();
        /// <summary>
        /// SpecialName with the get_ prefix marks these as property getters, which is how C# writes
        /// a COM property that takes arguments; late-bound callers reach them by dispatch ids 2 to
        /// 4.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(2), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string get_EncodeUnicodeName([MarshalAs(UnmanagedType.BStr)] string bstrSrcName);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(3), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string get_DecodeUnicodeName([MarshalAs(UnmanagedType.BStr)] string bstrSrcName);
        /// <summary>
        /// Unlike the other two getters, this one takes an integer code page alongside the string.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(4)]
        string get_ToUnicode([MarshalAs(UnmanagedType.BStr)] string bstrString, int lCodePage);
    }
}

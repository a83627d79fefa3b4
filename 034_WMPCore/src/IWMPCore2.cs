/*
 * Extends IWMPCore as a dual COM interface and redeclares close and launchURL, so calls through
 * this interface use the dispatch ids and marshaling given here.
 */
namespace WMPCore
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("bc17e5b7-7561-4c18-bb90-17d485775659"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), ComImport]
    public interface IWMPCore2 : IWMPCore
    {
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void close();
        /// <summary>
        /// The URL is passed to COM as a BSTR.
        /// </summary>
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void launchURL([MarshalAs(UnmanagedType.BStr)] string bstrURL);
    }
}

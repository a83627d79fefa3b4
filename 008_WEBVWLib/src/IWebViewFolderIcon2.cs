/*
 * Extends IWebViewFolderIcon with setSlice, which sends an int index and three VARIANT arguments
 * to the COM object under DispId 5.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    ///Interface IWebViewFolderIcon2
    ///Guid: 224AFAC1-3145-11D2-A1D3-00A0C9A63FD0
    ///</summary>
    [ComImport(), Guid("224AFAC1-3145-11D2-A1D3-00A0C9A63FD0"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWebViewFolderIcon2 : IWebViewFolderIcon {
        /// <summary>
        /// MarshalAs Struct turns each object argument into a VARIANT, so each can hold any
        /// automation-compatible value, while index stays a plain 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        void setSlice([In] int index, [In, MarshalAs(UnmanagedType.Struct)] object varHiBytes, [In, MarshalAs(UnmanagedType.Struct)] object varLoBytes, [In, MarshalAs(UnmanagedType.Struct)] object varColorref);
    }
}

/*
 * Adds a third interface level over IWebViewFolderIcon2 under its own GUID, redeclaring setSlice
 * with the same signature and DispId 5.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;


    /// <summary>
    ///Interface IWebViewFolderIcon3
    ///Guid: 7E20114A-7DB7-4E57-B03C-5CCB8C2B85E2
    ///</summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("7E20114A-7DB7-4E57-B03C-5CCB8C2B85E2")]
    public interface IWebViewFolderIcon3 : IWebViewFolderIcon2 {
        /// <summary>
        /// The new modifier hides the inherited setSlice, so calls through IWebViewFolderIcon3 use
        /// this interface's own vtable slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        new void setSlice([In] int index, [In, MarshalAs(UnmanagedType.Struct)] object varHiBytes, [In, MarshalAs(UnmanagedType.Struct)] object varLoBytes, [In, MarshalAs(UnmanagedType.Struct)] object varColorref);
    }
}

/*
 * Declares a dual COM interface of four parameterless void methods, called by DispIds 1 to 4 or by
 * vtable order. WebViewClass implements them with extern members of matching DispIds, so any
 * change here must be mirrored there.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    ///Interface IWebView
    ///Guid: BCFD624C-705A-11D2-A2AF-00C04FC30871
    ///</summary>
    [ComImport(), Guid("BCFD624C-705A-11D2-A2AF-00C04FC30871"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWebView {
        
        /// <summary>
        /// No data is passed in or out; any effect happens inside the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        void OnCSCClick();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        void CSCSynchronize();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        void OnCSCMouseOver();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        void OnCSCMouseOut();
    }
}

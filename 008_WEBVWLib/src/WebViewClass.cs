/*
 * Declares the creatable COM class behind IWebView, identified by its class GUID. Creating it with
 * new activates the COM object, and each extern method forwards to it under the DispId shown. No
 * source interface is listed, so it exposes no events.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    
    
    [ComImport(), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("BCFD624E-705A-11D2-A2AF-00C04FC30871")]
    public class WebViewClass : IWebView, WebView {
        
        /// <summary>
        /// These DispIds, 1 to 4, must match those declared on IWebView.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnCSCClick();
        
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CSCSynchronize();
        
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnCSCMouseOver();
        
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnCSCMouseOut();
    }
}

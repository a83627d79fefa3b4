/*
 * Dual COM interface that builds graphs from URLs, either at once with CreateGraph or queued with
 * QueueGraph. Both take the same URL, runtime, log URL and context arguments. Separate setters
 * attach an event listener, a pending-action helper, a service manager, a user agent and a web
 * page, and the interface itself enforces no order among these calls. GetURL reads back the URL,
 * while CloseActiveGraph and CloseGraphGenerator close the active graph or the generator.
 */
namespace WMPCore
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("397b7404-5f41-11d3-b159-00c04f79faa6"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), ComImport]
    public interface IWMPGraphGenerator
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f78)]
        void SetEventListener([In, MarshalAs(UnmanagedType.Interface)] IWMPActiveGraphEventHandler pIWMPAGEH);
        [DispId(0x1f73), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CreateGraph([In, MarshalAs(UnmanagedType.BStr)] string bstrURL, [In] uint dwRuntime, [In, MarshalAs(UnmanagedType.BStr)] string bstrLogURLs, [In] uint dwContext);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f7a)]
        void QueueGraph([In, MarshalAs(UnmanagedType.BStr)] string bstrURL, [In] uint dwRuntime, [In, MarshalAs(UnmanagedType.BStr)] string bstrLogURLs, [In] uint dwContext);
        /// <summary>
        /// Unlike CreateGraph, this returns the graph to the caller as a raw IUnknown held in an
        /// object, which the caller casts to whatever interface it needs.
        /// </summary>
        [DispId(0x1f75), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CreateGraphForMediaInfo([In, MarshalAs(UnmanagedType.BStr)] string bstrURL, [In] uint dwRuntime, [MarshalAs(UnmanagedType.IUnknown)] out object ppIWMPGraph);
        /// <summary>
        /// The URL comes back as a BSTR out parameter, which the marshaler turns into a managed
        /// string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f74)]
        void GetURL([MarshalAs(UnmanagedType.BStr)] out string pbstrURL);
        [DispId(0x1f7f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CloseActiveGraph();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f76)]
        void CloseGraphGenerator();
        [DispId(0x1f7b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetUserAgent([In, MarshalAs(UnmanagedType.BStr)] string bstrUserAgent);
        [DispId(0x1f7c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetWebPage([In, MarshalAs(UnmanagedType.BStr)] string bstrWebPage);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f80)]
        void SetPendingActionHelper([MarshalAs(UnmanagedType.Interface)] IWMPCoreActionPendingHelper pIWMPCoreActionPendingHelper);
        [DispId(0x1f81), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetServiceMgr([In, MarshalAs(UnmanagedType.Interface)] IWMPServiceMgr pIWMPServiceMgr);
    }
}

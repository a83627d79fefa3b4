/*
 * Lets managed code create the WinHTTP request COM object by the CLSID in its Guid and call it
 * directly. Each method is an extern stub with the same DispId and signature as the matching
 * IWinHttpRequest member, so calls through the class and through the interface reach the same COM
 * members. The ComSourceInterfaces string names IWinHttpRequestEvents as the event source, written
 * in the null-separated, double-null-terminated form that attribute takes.
 */
namespace WinHttp;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[ComSourceInterfaces("WinHttp.IWinHttpRequestEvents\0\0")]
[Guid("2087C2F4-2CEF-4953-A8AB-66779B670495")]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ComImport]
public partial class WinHttpRequestClass : IWinHttpRequest, WinHttpRequest, IWinHttpRequestEvents_Event
{
	/// <summary>
	/// Each DispId here must equal the one on the matching IWinHttpRequest member; if they differ,
	/// late-bound calls go to a different member.
	/// </summary>
	[DispId(13)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetProxy([In][ComAliasName("WinHttp.HTTPREQUEST_PROXY_SETTING")] int ProxySetting, [Optional][In][MarshalAs(UnmanagedType.Struct)] object ProxyServer, [Optional][In][MarshalAs(UnmanagedType.Struct)] object BypassList);

	[DispId(14)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetCredentials([In][MarshalAs(UnmanagedType.BStr)] string UserName, [In][MarshalAs(UnmanagedType.BStr)] string Password, [In][ComAliasName("WinHttp.HTTPREQUEST_SETCREDENTIALS_FLAGS")] int Flags);

	[DispId(1)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void Open([In][MarshalAs(UnmanagedType.BStr)] string Method, [In][MarshalAs(UnmanagedType.BStr)] string Url, [Optional][In][MarshalAs(UnmanagedType.Struct)] object Async);

	[DispId(2)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetRequestHeader([In][MarshalAs(UnmanagedType.BStr)] string Header, [In][MarshalAs(UnmanagedType.BStr)] string Value);

	[DispId(3)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	public virtual extern string GetResponseHeader([In][MarshalAs(UnmanagedType.BStr)] string Header);

	[DispId(4)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	public virtual extern string GetAllResponseHeaders();

	/// <summary>
	/// Body is an optional VARIANT; leaving it out sends a missing-parameter VARIANT, not null.
	/// </summary>
	[DispId(5)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void Send([Optional][In][MarshalAs(UnmanagedType.Struct)] object Body);

	[DispId(15)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool WaitForResponse([Optional][In][MarshalAs(UnmanagedType.Struct)] object Timeout);

	[DispId(12)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void Abort();

	/// <summary>
	/// Takes four separate timeouts in the order resolve, connect, send, receive; swapping the
	/// arguments silently changes which phase each value applies to.
	/// </summary>
	[DispId(16)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetTimeouts([In] int ResolveTimeout, [In] int ConnectTimeout, [In] int SendTimeout, [In] int ReceiveTimeout);

	[DispId(17)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetClientCertificate([In][MarshalAs(UnmanagedType.BStr)] string ClientCertificate);

	/// <summary>
	/// The enum is marshaled as its integer value; for example, AutoLogonPolicy_Never goes across
	/// as 2.
	/// </summary>
	[DispId(18)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetAutoLogonPolicy([In] WinHttpRequestAutoLogonPolicy AutoLogonPolicy);
}

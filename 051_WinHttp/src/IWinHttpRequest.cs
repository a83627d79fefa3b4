/*
 * Declares the managed view of the WinHTTP request COM object's dual interface. A caller uses it
 * to set proxy, credentials, timeouts and headers, open and send a request, wait for it, and read
 * response headers. None of these members has a managed body; each call goes straight to the COM
 * object.
 */
namespace WinHttp;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

/// <summary>
/// The interface is dual and dispatchable, so its members are reached two ways: by vtable slot, in
/// declaration order, and by the DispId on each member. Reordering members changes their slots and
/// breaks calls even though the DispIds stay the same.
/// </summary>
[Guid("016FE2EC-B2C8-45F8-B23B-39E53A75396B")]
[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
[ComImport]
public interface IWinHttpRequest
{
	/// <summary>
	/// Optional object arguments are marshaled as VARIANTs. An omitted argument reaches COM as a
	/// missing-parameter VARIANT rather than as null.
	/// </summary>
	[DispId(13)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void SetProxy([In][ComAliasName("WinHttp.HTTPREQUEST_PROXY_SETTING")] int ProxySetting, [Optional][In][MarshalAs(UnmanagedType.Struct)] object ProxyServer, [Optional][In][MarshalAs(UnmanagedType.Struct)] object BypassList);

	[DispId(14)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void SetCredentials([In][MarshalAs(UnmanagedType.BStr)] string UserName, [In][MarshalAs(UnmanagedType.BStr)] string Password, [In][ComAliasName("WinHttp.HTTPREQUEST_SETCREDENTIALS_FLAGS")] int Flags);

	/// <summary>
	/// The DispIds run out of order (13, 14, then 1), so dispatch callers match on the number, not
	/// on the position.
	/// </summary>
	[DispId(1)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void Open([In][MarshalAs(UnmanagedType.BStr)] string Method, [In][MarshalAs(UnmanagedType.BStr)] string Url, [Optional][In][MarshalAs(UnmanagedType.Struct)] object Async);

	[DispId(2)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void SetRequestHeader([In][MarshalAs(UnmanagedType.BStr)] string Header, [In][MarshalAs(UnmanagedType.BStr)] string Value);

	[DispId(3)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	string GetResponseHeader([In][MarshalAs(UnmanagedType.BStr)] string Header);

	[DispId(4)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	string GetAllResponseHeaders();

	[DispId(5)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void Send([Optional][In][MarshalAs(UnmanagedType.Struct)] object Body);

	[DispId(15)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	bool WaitForResponse([Optional][In][MarshalAs(UnmanagedType.Struct)] object Timeout);

	[DispId(12)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void Abort();

	[DispId(16)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void SetTimeouts([In] int ResolveTimeout, [In] int ConnectTimeout, [In] int SendTimeout, [In] int ReceiveTimeout);

	[DispId(17)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void SetClientCertificate([In][MarshalAs(UnmanagedType.BStr)] string ClientCertificate);

	[DispId(18)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void SetAutoLogonPolicy([In] WinHttpRequestAutoLogonPolicy AutoLogonPolicy);
}

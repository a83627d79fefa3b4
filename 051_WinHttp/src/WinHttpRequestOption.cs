/*
 * Lists the request option identifiers. None has an explicit value, so they are numbered 0 through
 * 18 in declaration order.
 */
namespace WinHttp;
using System;
using System.Runtime.InteropServices;

[Guid("12782009-FE90-4877-9730-E5E183669B19")]
public enum WinHttpRequestOption
{
	/// <summary>
	/// Inserting or reordering members shifts every later value; for example, SecureProtocols is 9
	/// only because nine members come before it.
	/// </summary>
	WinHttpRequestOption_UserAgentString,

	WinHttpRequestOption_URL,

	WinHttpRequestOption_URLCodePage,

	WinHttpRequestOption_EscapePercentInURL,

	WinHttpRequestOption_SslErrorIgnoreFlags,

	WinHttpRequestOption_SelectCertificate,

	WinHttpRequestOption_EnableRedirects,

	WinHttpRequestOption_UrlEscapeDisable,

	WinHttpRequestOption_UrlEscapeDisableQuery,

	WinHttpRequestOption_SecureProtocols,

	WinHttpRequestOption_EnableTracing,

	WinHttpRequestOption_RevertImpersonationOverSsl,

	WinHttpRequestOption_EnableHttpsToHttpRedirects,

	WinHttpRequestOption_EnablePassportAuthentication,

	WinHttpRequestOption_MaxAutomaticRedirects,

	WinHttpRequestOption_MaxResponseHeaderSize,

	WinHttpRequestOption_MaxResponseDrainSize,

	WinHttpRequestOption_EnableHttp1_1,

	/// <summary>
	/// This is the last member, so its value is 18.
	/// </summary>
	WinHttpRequestOption_EnableCertificateRevocationCheck
}

/*
 * Single-bit SSL error values; SslErrorFlag_Ignore_All is 13056, which is 256 + 512 + 4096 + 8192.
 */
namespace WinHttp;
using System;
using System.Runtime.InteropServices;

[Guid("152A1CA2-55A9-43A3-B187-0605BB886349")]
public enum WinHttpRequestSslErrorFlags
{
	SslErrorFlag_UnknownCA = 256,
	SslErrorFlag_CertWrongUsage = 512,
	SslErrorFlag_CertCNInvalid = 4096,
	SslErrorFlag_CertDateInvalid = 8192,
	SslErrorFlag_Ignore_All = 13056
}

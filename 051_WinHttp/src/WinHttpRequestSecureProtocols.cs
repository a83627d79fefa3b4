/*
 * Single-bit protocol values; SecureProtocol_ALL is 168, the sum 8 + 32 + 128.
 */
namespace WinHttp;
using System;
using System.Runtime.InteropServices;

[Guid("6B2C51C1-A8EA-46BD-B928-C9B76F9F14DD")]
public enum WinHttpRequestSecureProtocols
{
	SecureProtocol_SSL2 = 8,
	SecureProtocol_SSL3 = 32,
	SecureProtocol_TLS1 = 128,
	SecureProtocol_ALL = 168
}

/*
 * Declares the callbacks the WinHTTP request object makes while a response arrives: response start
 * with status and content type, data chunks, finish, and error.
 */
namespace WinHttp;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

/// <summary>
/// This interface is IUnknown-only, so the object calls these methods by vtable slot and their
/// declaration order must stay as shown.
/// </summary>
[Guid("F97F4E15-B787-4212-80D1-D380CBBF982E")]
[TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FNonExtensible)]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
[ComImport]
public interface IWinHttpRequestEvents
{
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
	void OnResponseStart([In] int Status, [In][MarshalAs(UnmanagedType.BStr)] string ContentType);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
	void OnResponseDataAvailable([In] ref Array Data);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
	void OnResponseFinished();

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
	void OnError([In] int ErrorNumber, [In][MarshalAs(UnmanagedType.BStr)] string ErrorDescription);
}

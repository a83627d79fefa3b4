/*
 * Sequential, 4-byte-packed interop record whose request kind comes from _tagCharRequestType; its
 * pointer and window-handle fields pass unmarshaled as IntPtr.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using SrchUILib;

namespace SrchUILib;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
[ComConversionLoss]
public struct _tagCHARREQUEST
{
	public _tagCharRequestType crt;

	public uint cStrings;

	/// <summary>
	/// As a raw IntPtr, whatever native memory this points to is not marshaled automatically.
	/// </summary>
	[ComConversionLoss]
	public IntPtr pbstrStrings;

	[ComConversionLoss]
	[ComAliasName("SrchUILib.wireHWND")]
	public IntPtr hwndCallback;

	public uint dwFlags;

	public uint dwId;

	public uint dwTimeout;

	/// <summary>
	/// Marshaled as an HRESULT rather than as a plain integer.
	/// </summary>
	[MarshalAs(UnmanagedType.Error)]
	public int hr;
}

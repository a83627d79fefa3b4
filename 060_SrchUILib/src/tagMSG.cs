/*
 * Sequential, 4-byte-packed interop mirror of a Windows message record, which ends with an
 * embedded tagPOINT.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using SrchUILib;

namespace SrchUILib;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
[ComConversionLoss]
public struct tagMSG
{
	/// <summary>
	/// The handle is kept as a raw IntPtr, and ComConversionLoss marks that type-library conversion
	/// lost detail here.
	/// </summary>
	[ComConversionLoss]
	[ComAliasName("SrchUILib.wireHWND")]
	public IntPtr hwnd;

	public uint message;

	[ComAliasName("SrchUILib.UINT_PTR")]
	public uint wParam;

	[ComAliasName("SrchUILib.LONG_PTR")]
	public int lParam;

	public uint time;

	/// <summary>
	/// Stored inline as two ints rather than as a reference, because tagPOINT is a struct.
	/// </summary>
	public tagPOINT pt;
}

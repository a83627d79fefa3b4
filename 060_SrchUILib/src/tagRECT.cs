/*
 * Four 32-bit signed integers laid out sequentially, in the order left, top, right, bottom.
 */
using System.Runtime.InteropServices;

namespace SrchUILib;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct tagRECT
{
	public int left;

	public int top;

	public int right;

	public int bottom;
}

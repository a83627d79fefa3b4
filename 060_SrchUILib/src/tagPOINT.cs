/*
 * Sequential, 4-byte-packed pair of 32-bit signed integers, x followed by y.
 */
using System.Runtime.InteropServices;

namespace SrchUILib;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct tagPOINT
{
	public int x;

	public int y;
}

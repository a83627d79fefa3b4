/*
 * Two-int size pair, 8 bytes, used as SourceDrawState.CharSize.
 */
using System.Runtime.InteropServices;

namespace SourceView;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct SourceSize
{
	public int cx;

	public int cy;
}

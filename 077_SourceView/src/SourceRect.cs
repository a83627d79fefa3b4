/*
 * Four-int rectangle, 16 bytes, embedded three times in SourceDrawState.
 */
using System.Runtime.InteropServices;

namespace SourceView;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct SourceRect
{
	public int left;

	public int top;

	public int right;

	public int bottom;
}

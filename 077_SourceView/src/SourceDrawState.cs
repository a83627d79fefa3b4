/*
 * Sequential, 4-byte-packed record of drawing state, built from nested size and rectangle structs,
 * with both colors typed as OLE_COLOR for COM.
 */
using System.Runtime.InteropServices;

namespace SourceView;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct SourceDrawState
{
	public int Hwnd;

	public int Hdc;

	public SourceSize CharSize;

	public SourceRect WndRect;

	public SourceRect PageRect;

	public SourceRect DrawRect;

	public int X;

	public int Y;

	public int Col;

	public int Line;

	public int DocLine;

	public int LineIndex;

	public int PageNumber;

	/// <summary>
	/// A short at offset 92; Pack 4 leaves two padding bytes before ForeColor at offset 96.
	/// </summary>
	public short ColorOverride;

	[ComAliasName("stdole.OLE_COLOR")]
	public uint ForeColor;

	[ComAliasName("stdole.OLE_COLOR")]
	public uint BackColor;
}

/*
 * Flat form of SourceDrawState: the nested size and three rectangles are spelled out as separate
 * ints, which gives the same field offsets and the same total size, 104 bytes.
 */
using System.Runtime.InteropServices;

namespace SourceView;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct SourceDrawState2
{
	public int Hwnd;

	public int Hdc;

	public int CharSize_cx;

	public int CharSize_cy;

	public int WndRect_left;

	public int WndRect_top;

	public int WndRect_right;

	public int WndRect_bottom;

	public int PageRect_left;

	public int PageRect_top;

	public int PageRect_right;

	public int PageRect_bottom;

	public int DrawRect_left;

	public int DrawRect_top;

	public int DrawRect_right;

	public int DrawRect_bottom;

	public int X;

	public int Y;

	public int Col;

	public int Line;

	public int DocLine;

	public int LineIndex;

	public int PageNumber;

	/// <summary>
	/// An int here covers both the short and the two padding bytes that SourceDrawState has at
	/// offset 92.
	/// </summary>
	public int ColorOverride;

	[ComAliasName("stdole.OLE_COLOR")]
	public uint ForeColor;

	[ComAliasName("stdole.OLE_COLOR")]
	public uint BackColor;
}

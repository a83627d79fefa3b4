/*
 * Sequential, 4-byte-packed pair of 32-bit signed integers, cx followed by cy.
 */
using System.Runtime.InteropServices;

namespace SrchUILib;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct tagSIZE
{
	public int cx;

	public int cy;
}

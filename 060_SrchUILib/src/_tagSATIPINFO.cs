/*
 * Sequential, 4-byte-packed interop structure of seven 32-bit fields, a mix of signed and unsigned
 * integers.
 */
using System.Runtime.InteropServices;

namespace SrchUILib;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct _tagSATIPINFO
{
	public uint nID;

	public uint dwFlags;

	public int cxMax;

	public uint dwTimeout;

	public uint dwExpiration;

	public int iResistance;

	public int iLifeSpan;
}

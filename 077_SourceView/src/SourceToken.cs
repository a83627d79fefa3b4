/*
 * Three-int token record, 12 bytes, passed by ref to ScanToken.
 */
using System;
using System.Runtime.InteropServices;

namespace SourceView;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct SourceToken
{
	public int TokenType;

	public int Index;

	public int Length;
}

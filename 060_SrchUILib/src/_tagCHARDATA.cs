/*
 * Sequential, 4-byte-packed interop structure whose four string fields are each marshaled to
 * native code as a BSTR, in declaration order.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SrchUILib;

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct _tagCHARDATA
{
	[MarshalAs(UnmanagedType.BStr)]
	public string bstrPath;

	[MarshalAs(UnmanagedType.BStr)]
	public string bstrName;

	[MarshalAs(UnmanagedType.BStr)]
	public string bstrDescription;

	[MarshalAs(UnmanagedType.BStr)]
	public string bstrData;
}

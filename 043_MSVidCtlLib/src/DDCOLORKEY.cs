/*
 * Holds two 32-bit values in sequence with 4-byte packing, so the struct is 8 bytes with no
 * padding and matches a native two-dword layout.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region DDCOLORKEY Struct

	[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
	public struct DDCOLORKEY
	{
		public UInt32 dw1;// dword
		public UInt32 dw2;// dword
	}
	#endregion
	

}

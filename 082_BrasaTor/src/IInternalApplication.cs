/*
 * Declares one COM method that hands a command-line string, marshalled as a BSTR, to the
 * application object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("B3DBC8ED-54BB-45D4-8953-49C67212F868")]


	[TypeLibType(4160)]


	[ComImport]


	public interface IInternalApplication
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1)]


		void Open([In][MarshalAs(UnmanagedType.BStr)] string CommandLine);
	}
}

/*
 * Asks the COM side to bring the window identified by an integer handle to the foreground, and
 * returns an integer result.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("930C1FAF-9EC6-491F-B841-6074B61E371B")]


	[TypeLibType(4160)]


	[ComImport]


	public interface IWindowFocuser
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1)]


		int SetForegroundWindow([In] int Handle);
	}
}

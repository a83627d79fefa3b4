/*
 * Constructing this class creates the COM object registered under its Guid; Open is extern, so
 * each call goes straight to that object's implementation.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("C1612493-CF73-4BCD-83BB-E13F17E0B1D6")]


	[TypeLibType(2)]


	[ClassInterface(ClassInterfaceType.None)]


	[ComImport]


	public class InternalApplicationClass : IInternalApplication, InternalApplication
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1)]


		public virtual extern void Open([In][MarshalAs(UnmanagedType.BStr)] string CommandLine);
	}
}

/*
 * Extends the application interface with queries for the main window handle, readiness and topmost
 * state, plus an Open variant that can choose whether to focus the application.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("8C91C941-7020-470A-95E3-80D806095E7D")]


	[TypeLibType(4160)]


	[ComImport]


	public interface IInternalApplication2 : IInternalApplication
	{
		/// <summary>
		/// Open is declared again first so that the inherited method keeps its COM vtable slot
		/// ahead of the members added here.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1)]


		new void Open([In][MarshalAs(UnmanagedType.BStr)] string CommandLine);

		[DispId(2)]


		int MainHandle { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; }

		[DispId(3)]


		bool IsReady { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }

		[MethodImpl(MethodImplOptions.InternalCall), DispId(4)]


		void Open2([In][MarshalAs(UnmanagedType.BStr)] string CommandLine, [In] bool FocusApplication);

		[DispId(5)]


		bool MainFormOnTop { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; }
	}
}

/*
 * Describes an IUnknown-based callback interface that adds per-engine progress reports, carrying
 * the engine name and a value, to the application-level events.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("3F260527-7972-4DC0-A6A7-38EE7491C810")]


	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]


	[TypeLibType(256)]


	[ComImport]


	public interface ISearchEngineEvents : IApplicationEvents
	{
		/// <summary>
		/// The inherited callbacks are declared again, in order, because this interface's vtable
		/// must list the base methods before OnSearchEngineProgressChange.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]


		new void OnApplicationProgressChange([In] int Value);

		[MethodImpl(MethodImplOptions.InternalCall)]


		new void OnApplicationStatusChange([In] ApplicationStatusEnum Status);

		[MethodImpl(MethodImplOptions.InternalCall)]


		new void OnApplicationClose();

		[MethodImpl(MethodImplOptions.InternalCall)]


		void OnSearchEngineProgressChange([In][MarshalAs(UnmanagedType.BStr)] string SearchEngine, [In] int Value);
	}
}

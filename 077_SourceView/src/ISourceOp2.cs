/*
 * Extends the operation interface with GetDesc, which hands back a description through an out
 * BSTR.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SourceView
{
	[ComImport, InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("572B70E1-3492-11D2-8739-444553540000")]
	public interface ISourceOp2 : ISourceOp
	{
		/// <summary>
		/// DoOp and UndoOp are repeated in base order, so they keep the first two vtable slots and
		/// GetDesc lands after them.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void DoOp([MarshalAs(UnmanagedType.Interface), In] ISourceDoc Document);

		[MethodImpl(MethodImplOptions.InternalCall)]
		new void UndoOp([MarshalAs(UnmanagedType.Interface), In] ISourceDoc Document);

		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetDesc([MarshalAs(UnmanagedType.BStr)] out string Desc);
	}
}

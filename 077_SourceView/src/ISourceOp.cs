/*
 * Declares an IUnknown-based COM operation that is applied to or reversed on an ISourceDoc. With
 * no dispatch, calls bind by vtable position, so member order matters.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SourceView
{
	[ComImport, InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("ED84A421-3B15-11D1-8F93-EC6D05C10000")]
	public interface ISourceOp
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		void DoOp([MarshalAs(UnmanagedType.Interface), In] ISourceDoc Document);

		[MethodImpl(MethodImplOptions.InternalCall)]
		void UndoOp([In][MarshalAs(UnmanagedType.Interface)] ISourceDoc Document);
	}
}

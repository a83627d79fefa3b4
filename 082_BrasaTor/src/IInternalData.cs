/*
 * Sends an integer selector and a COM object, marshalled as a raw IUnknown pointer, and gets back
 * a success flag.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("9E4C2571-44A9-4446-A782-D586D834FD2D")]


	[TypeLibType(4160)]


	[ComImport]


	public interface IInternalData
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(13)]


		bool _GetInternalData([In] int DataType, [In][MarshalAs(UnmanagedType.IUnknown)] object Data);
	}
}

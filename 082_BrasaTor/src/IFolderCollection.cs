/*
 * Exposes a COM collection of folders to managed code so that foreach can walk it; each item comes
 * from the COM object's own enumerator.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("B853C4E5-F5A9-4F77-A4A8-BB0AF71FACA6")]


	[TypeLibType(4160)]


	[ComImport]


	public interface IFolderCollection : IEnumerable
	{
		/// <summary>
		/// DispId -4 marks the standard enumerator member, and the custom marshaler wraps the
		/// returned COM IEnumVARIANT as a managed IEnumerator.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(64)]


		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]


		new IEnumerator GetEnumerator();
	}
}

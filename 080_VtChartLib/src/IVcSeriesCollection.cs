/*
 * Declares an imported COM collection of series. Callers can read it with foreach or fetch a
 * Series by a 16-bit index.
 */
namespace VtChartLib
{
	using System.Collections;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using System;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CE9-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcSeriesCollection : IEnumerable
	{
		
		/// <summary>
		/// The custom marshaler turns the COM IEnumVARIANT into a .NET IEnumerator, and the new
		/// keyword re-declares IEnumerable's method with that marshaling.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(-4)]
		[TypeLibFunc(((short)1))]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
		new IEnumerator GetEnumerator();
		
		/// <summary>
		/// Index is passed as a 16-bit integer, and the result comes back as a runtime-wrapped COM
		/// interface. Any failing HRESULT is raised as an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(2)))]
		[TypeLibFunc(((short)64))]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName()]
		Series get__Item([In()] [MarshalAs(UnmanagedType.I2)] short Index);
	}
}

/*
 * Declares an imported COM collection of chart labels. Callers can walk it with foreach or read a
 * Label from it by a 16-bit index.
 */
namespace VtChartLib
{
	using System.Collections;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using System;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CDD-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcLabels : IEnumerable
	{
		
		/// <summary>
		/// The custom marshaler turns the COM object's IEnumVARIANT into a .NET IEnumerator, which
		/// is what lets foreach work. The new keyword re-declares IEnumerable's method with this
		/// marshaling.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(-4)]
		[TypeLibFunc(((short)1))]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
		new IEnumerator GetEnumerator();
		
		/// <summary>
		/// LabelIndex is a 16-bit integer, and the result comes back as a COM interface wrapped by
		/// the runtime.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName()]
		Label get_Item([In()] [MarshalAs(UnmanagedType.I2)] short LabelIndex);
	}
}

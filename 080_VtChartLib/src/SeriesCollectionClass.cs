/*
 * Declares the imported COM class behind IVcSeriesCollection and SeriesCollection. It supports
 * foreach and reading a Series by index through the wrapped COM object.
 */
namespace VtChartLib
{
	using System.Collections;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using System;
	
	
	/// <summary>
	/// With ClassInterface None, no class interface is generated, so callers use the listed
	/// interfaces.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(((short)2))]
	[ComImport()]
	[Guid("335C3CEA-E3F2-11D0-87E8-00A0C903B29D")]
	public class SeriesCollectionClass : IVcSeriesCollection, SeriesCollection
	{
		
		/// <summary>
		/// The custom marshaler adapts the COM IEnumVARIANT to an IEnumerator so foreach works on
		/// this class.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(-4)]
		[TypeLibFunc(((short)1))]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
		public virtual extern IEnumerator GetEnumerator();
		
		/// <summary>
		/// This mirrors IVcSeriesCollection.get__Item: a 16-bit index in, a runtime-wrapped Series
		/// out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(2)))]
		[TypeLibFunc(((short)64))]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName()]
		public virtual extern Series get__Item([In()] [MarshalAs(UnmanagedType.I2)] short Index);
	}
}

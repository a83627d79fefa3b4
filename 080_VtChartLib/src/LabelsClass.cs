/*
 * Declares the imported COM class behind IVcLabels and Labels. One wrapped COM object serves
 * enumeration and indexed reads through either interface.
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
	[Guid("335C3D16-E3F2-11D0-87E8-00A0C903B29D")]
	public class LabelsClass : IVcLabels, Labels
	{
		
		/// <summary>
		/// The DispId, TypeLibFunc and custom marshaler repeat the IVcLabels declaration, so
		/// foreach behaves the same through the class or the interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(-4)]
		[TypeLibFunc(((short)1))]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
		public virtual extern IEnumerator GetEnumerator();
		
		/// <summary>
		/// This matches IVcLabels.get_Item: a 16-bit index in, a Label interface out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName()]
		public virtual extern Label get_Item([In()] [MarshalAs(UnmanagedType.I2)] short LabelIndex);
	}
}

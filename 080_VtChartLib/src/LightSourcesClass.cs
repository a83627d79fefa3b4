/*
 * Declares the imported COM class behind IVcLightSources and LightSources. It exposes the same
 * enumerate, Add, Remove and indexed-read calls with the same DispIds, so either view reaches the
 * same COM members. Constructing it activates the COM class named by its Guid.
 */
namespace VtChartLib
{
	using System.Collections;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using System;
	
	
	/// <summary>
	/// With ClassInterface None, no class interface is generated.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(((short)2))]
	[ComImport()]
	[Guid("335C3CC2-E3F2-11D0-87E8-00A0C903B29D")]
	public class LightSourcesClass : IVcLightSources, LightSources
	{
		
		/// <summary>
		/// The custom marshaler adapts the COM IEnumVARIANT to an IEnumerator so foreach works on
		/// the class directly.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(-4)]
		[TypeLibFunc(((short)1))]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
		public virtual extern IEnumerator GetEnumerator();
		
		/// <summary>
		/// Add takes four 32-bit floats, in the order X, Y, Z and intensity, and returns a
		/// runtime-wrapped LightSource.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(2)))]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern LightSource Add([In()] [MarshalAs(UnmanagedType.R4)] float X, [In()] [MarshalAs(UnmanagedType.R4)] float Y, [In()] [MarshalAs(UnmanagedType.R4)] float Z, [In()] [MarshalAs(UnmanagedType.R4)] float Intensity);
		
		/// <summary>
		/// The index is passed as a 16-bit integer, and a failing HRESULT is raised as an
		/// exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(3)))]
		public virtual extern void Remove([In()] [MarshalAs(UnmanagedType.I2)] short Index);
		
		/// <summary>
		/// This mirrors IVcLightSources.get__Item: a 16-bit index in, a LightSource out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(4)))]
		[TypeLibFunc(((short)64))]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName()]
		public virtual extern LightSource get__Item([In()] [MarshalAs(UnmanagedType.I2)] short Index);
	}
}

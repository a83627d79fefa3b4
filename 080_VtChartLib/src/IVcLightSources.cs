/*
 * Declares an imported COM collection of light sources. Callers can enumerate it, add to it,
 * remove from it by a 16-bit index, or read one item by index. Add takes the same four floats as
 * IVcLightSource.Set and returns a LightSource interface, so the caller gets an object it can
 * change further. None of these calls uses PreserveSig, so any failing HRESULT is raised as an
 * exception.
 */
namespace VtChartLib
{
	using System.Collections;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using System;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CC1-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcLightSources : IEnumerable
	{
		
		/// <summary>
		/// The custom marshaler turns the COM IEnumVARIANT into a .NET IEnumerator for foreach.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(-4)]
		[TypeLibFunc(((short)1))]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
		new IEnumerator GetEnumerator();
		
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(2)))]
		[return: MarshalAs(UnmanagedType.Interface)]
		LightSource Add([In()] [MarshalAs(UnmanagedType.R4)] float X, [In()] [MarshalAs(UnmanagedType.R4)] float Y, [In()] [MarshalAs(UnmanagedType.R4)] float Z, [In()] [MarshalAs(UnmanagedType.R4)] float Intensity);
		
		/// <summary>
		/// Index is passed as a 16-bit integer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(3)))]
		void Remove([In()] [MarshalAs(UnmanagedType.I2)] short Index);
		
		/// <summary>
		/// SpecialName marks this method as a property accessor for languages and tools that honour
		/// it. The index is passed as a 16-bit integer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(4)))]
		[TypeLibFunc(((short)64))]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName()]
		LightSource get__Item([In()] [MarshalAs(UnmanagedType.I2)] short Index);
	}
}

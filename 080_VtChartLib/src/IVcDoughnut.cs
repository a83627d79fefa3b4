/*
 * Declares the imported COM interface that sets a doughnut chart's interior ratio and side count
 * together in one call.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CC9-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcDoughnut
	{
		
		/// <summary>
		/// The ratio is passed as a 32-bit float and Sides as a 16-bit integer. Because PreserveSig
		/// is not set, a failing HRESULT is raised as an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(3)))]
		void Set([In()] [MarshalAs(UnmanagedType.R4)] float InteriorRatio, [In()] [MarshalAs(UnmanagedType.I2)] short Sides);
	}
}

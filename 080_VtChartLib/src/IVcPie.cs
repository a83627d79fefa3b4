/*
 * Declares the imported COM interface that sets a pie chart's thickness ratio and top radius ratio
 * in one call.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CCB-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcPie
	{
		
		/// <summary>
		/// Both ratios are passed as 32-bit floats, thickness first.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(3)))]
		void Set([In()] [MarshalAs(UnmanagedType.R4)] float ThicknessRatio, [In()] [MarshalAs(UnmanagedType.R4)] float TopRadiusRatio);
	}
}

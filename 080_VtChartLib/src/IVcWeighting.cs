/*
 * Declares the imported COM interface that sets a pie weighting's basis and style in one call.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CCD-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcWeighting
	{
		
		/// <summary>
		/// Both enums are passed as 32-bit integers, Basis first, so their member values must match
		/// the COM side.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(3)))]
		void Set([In()] [MarshalAs(UnmanagedType.I4)] VtChartLib.VtChPieWeightBasis Basis, [In()] [MarshalAs(UnmanagedType.I4)] VtChartLib.VtChPieWeightStyle Style);
	}
}

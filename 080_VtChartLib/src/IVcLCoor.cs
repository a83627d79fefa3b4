/*
 * Declares the imported COM interface for a pair of integer coordinates, which are filled in by
 * one Set call.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3C96-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcLCoor
	{
		
		/// <summary>
		/// X and Y are each passed as a 32-bit integer, X first. LCoorClass implements this
		/// interface together with LCoor, the type that PointToPixel returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(3)))]
		void Set([In()] [MarshalAs(UnmanagedType.I4)] int X, [In()] [MarshalAs(UnmanagedType.I4)] int Y);
	}
}

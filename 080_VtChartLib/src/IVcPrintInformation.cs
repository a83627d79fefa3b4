/*
 * Declares the imported COM interface that passes a print copy count to the chart.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3D11-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcPrintInformation
	{
		
		/// <summary>
		/// The count is passed as a 16-bit integer, so it must fit in a short.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(11)))]
		void PrintCopies([In()] [MarshalAs(UnmanagedType.I2)] short numberOfCopies);
	}
}

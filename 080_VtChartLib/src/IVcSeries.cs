/*
 * Declares the imported COM interface for one series. It can select the series and look up the
 * series type that corresponds to a chart type.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CE7-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcSeries
	{
		
		/// <summary>
		/// Unlike Select on the title, legend and footnote, this Select lacks PreserveSig, so a
		/// failing HRESULT becomes an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(16)))]
		void Select();


		/// <summary>
		/// SpecialName marks this as an accessor taking a chart type. Both enums are passed as
		/// 32-bit integers.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.I4)]
		[DispId(((int)(18)))]
		[SpecialName()]
		VtChartLib.VtChSeriesType get_TypeByChartType([In()] [MarshalAs(UnmanagedType.I4)] VtChartLib.VtChChartType chartType);
	}
}

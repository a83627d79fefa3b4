/*
 * Declares the imported COM class behind IVcSeries and Series. Select and the type lookup use the
 * same DispIds as the interface.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// With ClassInterface None, no class interface is generated.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(((short)2))]
	[ComImport()]
	[Guid("335C3CE8-E3F2-11D0-87E8-00A0C903B29D")]
	public class SeriesClass : IVcSeries, Series
	{

		/// <summary>
		/// There is no PreserveSig here, so a failing HRESULT becomes an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(16)))]
		public virtual extern void Select();

		/// <summary>
		/// The chart type goes in and the series type comes back, each as a 32-bit integer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.I4)]
		[DispId(((int)(18)))]
		[SpecialName()]
		public virtual extern VtChartLib.VtChSeriesType get_TypeByChartType([In()] [MarshalAs(UnmanagedType.I4)] VtChartLib.VtChChartType chartType);
	}
}

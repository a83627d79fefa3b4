/*
 * Declares the imported COM class behind IVcPlot and Plot. PointToPixel returns an LCoor wrapper
 * for the COM result.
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
	[Guid("335C3D0C-E3F2-11D0-87E8-00A0C903B29D")]
	public class PlotClass : IVcPlot, Plot
	{
		
		/// <summary>
		/// This mirrors IVcPlot.PointToPixel: three 32-bit floats in, a runtime-wrapped LCoor out.
		/// A failing HRESULT is raised as an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(32)))]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern LCoor PointToPixel([In()] [MarshalAs(UnmanagedType.R4)] float X, [In()] [MarshalAs(UnmanagedType.R4)] float Y, [In()] [MarshalAs(UnmanagedType.R4)] float Z);
	}
}

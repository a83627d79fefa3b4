/*
 * Declares the imported COM interface that converts a three-coordinate plot point into an LCoor.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3D0B-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcPlot
	{
		
		/// <summary>
		/// X, Y and Z are passed as 32-bit floats. The result comes back as a runtime-wrapped COM
		/// interface, and a failing HRESULT is raised as an exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(32)))]
		[return: MarshalAs(UnmanagedType.Interface)]
		LCoor PointToPixel([In()] [MarshalAs(UnmanagedType.R4)] float X, [In()] [MarshalAs(UnmanagedType.R4)] float Y, [In()] [MarshalAs(UnmanagedType.R4)] float Z);
	}
}

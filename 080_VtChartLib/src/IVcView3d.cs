/*
 * Declares the imported COM interface that sets a 3D view's rotation and elevation together.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CC5-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcView3d
	{
		
		/// <summary>
		/// Rotation comes before Elevation, and both are passed as 32-bit floats.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(4)))]
		void Set([In()] [MarshalAs(UnmanagedType.R4)] float Rotation, [In()] [MarshalAs(UnmanagedType.R4)] float Elevation);
	}
}

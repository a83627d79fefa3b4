/*
 * Declares the imported COM interface for one light source. DefaultMember names _Intensity as the
 * member used by late-bound calls that give no name.
 */
namespace VtChartLib
{
	using System.Reflection;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CBF-E3F2-11D0-87E8-00A0C903B29D")]
	[DefaultMember("_Intensity")]
	[ComImport()]
	public interface IVcLightSource
	{
		
		/// <summary>
		/// All four arguments are passed as 32-bit floats, in the order position X, Y, Z and then
		/// intensity. Double values need a cast before the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(5)))]
		void Set([In()] [MarshalAs(UnmanagedType.R4)] float X, [In()] [MarshalAs(UnmanagedType.R4)] float Y, [In()] [MarshalAs(UnmanagedType.R4)] float Z, [In()] [MarshalAs(UnmanagedType.R4)] float Intensity);
	}
}

/*
 * Declares the imported COM class behind IVcLightSource and LightSource. It repeats _Intensity as
 * the default member, so late-bound use matches the interface.
 */
namespace VtChartLib
{
	using System.Reflection;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(((short)2))]
	[ComImport()]
	[DefaultMember("_Intensity")]
	[Guid("335C3CC0-E3F2-11D0-87E8-00A0C903B29D")]
	public class LightSourceClass : IVcLightSource, LightSource
	{
		
		/// <summary>
		/// The order and widths match IVcLightSource.Set: X, Y, Z and intensity, each a 32-bit
		/// float.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(5)))]
		public virtual extern void Set([In()] [MarshalAs(UnmanagedType.R4)] float X, [In()] [MarshalAs(UnmanagedType.R4)] float Y, [In()] [MarshalAs(UnmanagedType.R4)] float Z, [In()] [MarshalAs(UnmanagedType.R4)] float Intensity);
	}
}

/*
 * Declares the imported COM class behind IVcPie and Pie. Constructing it activates the COM class
 * named by its Guid.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// With ClassInterface None, no class interface is generated, so calls go through IVcPie or
	/// Pie.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(((short)2))]
	[ComImport()]
	[Guid("335C3CCC-E3F2-11D0-87E8-00A0C903B29D")]
	public class PieClass : IVcPie, Pie
	{
		
		/// <summary>
		/// The DispId and the order thickness then top radius match IVcPie.Set.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(3)))]
		public virtual extern void Set([In()] [MarshalAs(UnmanagedType.R4)] float ThicknessRatio, [In()] [MarshalAs(UnmanagedType.R4)] float TopRadiusRatio);
	}
}

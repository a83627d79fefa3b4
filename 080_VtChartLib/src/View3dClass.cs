/*
 * Declares the imported COM class behind IVcView3d and View3d. Constructing it activates the COM
 * class named by its Guid.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// With ClassInterface None, no class interface is generated, so calls go through the listed
	/// interfaces.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(((short)2))]
	[ComImport()]
	[Guid("335C3CC6-E3F2-11D0-87E8-00A0C903B29D")]
	public class View3dClass : IVcView3d, View3d
	{
		
		/// <summary>
		/// Rotation comes before Elevation, each a 32-bit float, matching IVcView3d.Set.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(4)))]
		public virtual extern void Set([In()] [MarshalAs(UnmanagedType.R4)] float Rotation, [In()] [MarshalAs(UnmanagedType.R4)] float Elevation);
	}
}

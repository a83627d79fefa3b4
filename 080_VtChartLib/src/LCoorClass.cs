/*
 * Declares the imported COM class behind IVcLCoor and LCoor. Constructing it activates the COM
 * class named by its Guid, and one runtime wrapper then serves both interfaces.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// With ClassInterface None, no class interface is generated, so callers reach the object only
	/// through the listed interfaces.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(((short)2))]
	[Guid("335C3C97-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public class LCoorClass : IVcLCoor, LCoor
	{
		
		/// <summary>
		/// The DispId and marshaling match IVcLCoor.Set. If they differ, calls through the two
		/// declarations would reach different members.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(3)))]
		public virtual extern void Set([In()] [MarshalAs(UnmanagedType.I4)] int X, [In()] [MarshalAs(UnmanagedType.I4)] int Y);
	}
}

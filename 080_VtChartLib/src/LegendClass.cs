/*
 * Declares the imported COM class behind IVcLegend and Legend. Constructing it activates the COM
 * class named by its Guid.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(((short)2))]
	[ComImport()]
	[Guid("335C3CBB-E3F2-11D0-87E8-00A0C903B29D")]
	public class LegendClass : IVcLegend, Legend
	{

		/// <summary>
		/// This keeps PreserveSig like the interface, so failures are not raised here either.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(5)))]
		public virtual extern void Select();
	}
}

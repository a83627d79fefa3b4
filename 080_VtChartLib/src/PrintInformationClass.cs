/*
 * Declares the imported COM class behind IVcPrintInformation and PrintInformation.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// With ClassInterface None, no class interface is generated, so callers use the listed
	/// interfaces.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(((short)2))]
	[ComImport()]
	[Guid("335C3D12-E3F2-11D0-87E8-00A0C903B29D")]
	public class PrintInformationClass : IVcPrintInformation, PrintInformation
	{
		
		/// <summary>
		/// The copy count is passed as a 16-bit integer, as in the interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(11)))]
		public virtual extern void PrintCopies([In()] [MarshalAs(UnmanagedType.I2)] short numberOfCopies);
	}
}

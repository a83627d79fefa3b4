/*
 * Declares the imported COM interface for the legend's Select call.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CBA-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcLegend
	{
		
		/// <summary>
		/// With PreserveSig and a void return, no failure status reaches the caller.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(5)))]
		void Select();
	}
}

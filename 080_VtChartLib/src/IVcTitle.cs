/*
 * Declares the imported COM interface for the title's Select call. DefaultMember names _Text for
 * late-bound calls that give no name.
 */
namespace VtChartLib
{
	using System.Reflection;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CB6-E3F2-11D0-87E8-00A0C903B29D")]
	[DefaultMember("_Text")]
	[ComImport()]
	public interface IVcTitle
	{
		
		/// <summary>
		/// PreserveSig with a void return means a failure status is neither returned nor raised.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(7)))]
		void Select();
	}
}

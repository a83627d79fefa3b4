/*
 * Declares the imported COM class behind IVcTitle and Title. It repeats _Text as the default
 * member for late-bound calls.
 */
namespace VtChartLib
{
	using System.Reflection;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// With ClassInterface None, no class interface is generated.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(((short)2))]
	[ComImport()]
	[DefaultMember("_Text")]
	[Guid("335C3CB7-E3F2-11D0-87E8-00A0C903B29D")]
	public class TitleClass : IVcTitle, Title
	{

		/// <summary>
		/// This keeps PreserveSig, so a failure status is neither returned nor raised.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(7)))]
		public virtual extern void Select();
	}
}

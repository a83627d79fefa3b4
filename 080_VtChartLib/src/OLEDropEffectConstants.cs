/*
 * Lists OLE drop effects. Each nonzero effect uses a separate bit.
 */
namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	[GuidAttribute("D8898463-742F-11CF-8AEA-00AA00C00905")]
	public enum OLEDropEffectConstants
	{
		
		VtOLEDropEffectNone = 0,
		
		VtOLEDropEffectCopy = 1,
		
		VtOLEDropEffectMove = 2,
		
		/// <summary>
		/// This value has only the top bit set, so Copy combined with Scroll gives -2147483647, and
		/// each part can still be tested.
		/// </summary>
		VtOLEDropEffectScroll = -2147483648,
	}
}

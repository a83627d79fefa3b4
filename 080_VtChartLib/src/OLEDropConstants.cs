/*
 * Lists the OLE drop modes, none, manual and automatic, numbered 0 to 2.
 */
namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	[GuidAttribute("D8898461-742F-11CF-8AEA-00AA00C00905")]
	public enum OLEDropConstants
	{
		
		VtOLEDropNone = 0,
		
		VtOLEDropManual = 1,
		
		VtOLEDropAutomatic = 2,
	}
}

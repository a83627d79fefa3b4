/*
 * Lists the two OLE drag modes. The values cross to COM as integers and must stay as given.
 */
namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	[GuidAttribute("D8898460-742F-11CF-8AEA-00AA00C00905")]
	public enum OLEDragConstants
	{
		
		VtOLEDragManual = 0,
		
		VtOLEDragAutomatic = 1,
	}
}

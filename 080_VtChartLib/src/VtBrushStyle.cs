/*
 * Lists the brush styles null, solid, pattern and hatched, numbered 0 to 3.
 */
namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	[GuidAttribute("A899E1A6-1032-11CF-8411-00AA0042CB33")]
	public enum VtBrushStyle
	{
		
		VtBrushStyleNull = 0,
		
		VtBrushStyleSolid = 1,
		
		VtBrushStylePattern = 2,
		
		VtBrushStyleHatched = 3,
	}
}

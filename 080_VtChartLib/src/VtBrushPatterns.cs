/*
 * Lists the brush fill patterns, numbered 0 to 17 without gaps. The values cross to COM as
 * integers, so inserting a member would shift every later value and change which pattern the chart
 * shows for stored numbers.
 */
namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	[GuidAttribute("A899E1A8-1032-11CF-8411-00AA0042CB33")]
	public enum VtBrushPatterns
	{
		
		VtBrushPattern94Percent = 0,
		
		VtBrushPattern88Percent = 1,
		
		VtBrushPattern75Percent = 2,
		
		VtBrushPattern50Percent = 3,
		
		VtBrushPattern25Percent = 4,
		
		VtBrushPatternBoldHorizontal = 5,
		
		VtBrushPatternBoldVertical = 6,
		
		VtBrushPatternBoldDownDiagonal = 7,
		
		VtBrushPatternBoldUpDiagonal = 8,
		
		VtBrushPatternChecks = 9,
		
		VtBrushPatternWeave = 10,
		
		VtBrushPatternHorizontal = 11,
		
		VtBrushPatternVertical = 12,
		
		VtBrushPatternDownDiagonal = 13,
		
		VtBrushPatternUpDiagonal = 14,
		
		VtBrushPatternGrid = 15,
		
		VtBrushPatternTrellis = 16,
		
		VtBrushPatternInvertedTrellis = 17,
		
		/// <summary>
		/// Count equals the number of patterns before it, eighteen, so it can bound loops over
		/// values 0 to 17.
		/// </summary>
		[TypeLibVar(((short)64))]
		VtBrushPatternCount = 18,
	}
}

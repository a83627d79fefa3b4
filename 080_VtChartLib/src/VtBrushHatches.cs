/*
 * Lists the brush hatch styles, numbered from 0 with no gaps.
 */
namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	[GuidAttribute("A899E1A9-1032-11CF-8411-00AA0042CB33")]
	public enum VtBrushHatches
	{
		
		VtBrushHatchHorizontal = 0,
		
		VtBrushHatchVertical = 1,
		
		VtBrushHatchDownDiagonal = 2,
		
		VtBrushHatchUpDiagonal = 3,
		
		VtBrushHatchCross = 4,
		
		VtBrushHatchDiagonalCross = 5,
		
		/// <summary>
		/// Count equals the number of hatch members before it, six, so it can bound loops over
		/// values 0 to 5.
		/// </summary>
		[TypeLibVar(((short)64))]
		VtBrushHatchCount = 6,
	}
}

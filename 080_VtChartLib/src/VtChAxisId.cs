/*
 * Lists the axis identifiers X, Y, Y2 and Z, numbered 0 to 3.
 */
namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	[GuidAttribute("A899E1B6-1032-11CF-8411-00AA0042CB33")]
	public enum VtChAxisId
	{
		
		VtChAxisIdX = 0,
		
		VtChAxisIdY = 1,
		
		VtChAxisIdY2 = 2,
		
		VtChAxisIdZ = 3,
		
		/// <summary>
		/// None follows the four axes as value 4.
		/// </summary>
		VtChAxisIdNone = 4,
	}
}

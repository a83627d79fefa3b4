/*
 * Lists the border options, no border and a fixed single line, as 0 and 1.
 */
namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	[GuidAttribute("54EDE6B0-68E5-11D0-9587-0020AF1E9EB2")]
	public enum VtBorderStyle
	{
		
		VtBorderStyleNone = 0,
		
		VtBorderStyleFixedSingle = 1,
	}
}

/*
 * Lists the flat and 3D appearance options as 0 and 1.
 */
namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	[GuidAttribute("54EDE6B1-68E5-11D0-9587-0020AF1E9EB2")]
	public enum VtAppearance
	{
		
		VtAppearanceFlat = 0,
		
		VtAppearance3D = 1,
	}
}

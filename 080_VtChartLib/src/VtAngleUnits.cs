/*
 * Lists the angle units degrees, radians and grads, numbered 0 to 2 for COM.
 */
namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	[GuidAttribute("A899E1BE-1032-11CF-8411-00AA0042CB33")]
	public enum VtAngleUnits
	{
		
		VtAngleUnitsDegrees = 0,
		
		VtAngleUnitsRadians = 1,
		
		VtAngleUnitsGrads = 2,
	}
}

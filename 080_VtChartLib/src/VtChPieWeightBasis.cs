namespace VtChartLib
{
	/// <summary>
	/// The code gives no value of this enumeration.
	/// </summary>
	public enum VtChPieWeightBasis
	{
	}
}

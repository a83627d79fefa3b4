namespace VtChartLib
{
	/// <summary>
	/// A label that the Labels collection hands out; the code gives it no class, Guid or members.
	/// </summary>
	public interface Label
	{
	}
}

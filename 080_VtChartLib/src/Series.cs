namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of SeriesClass, with the Guid of its default interface IVcSeries.
	/// </summary>
	[ComImport()]
	[Guid("335C3CE7-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(SeriesClass))]
	public interface Series : IVcSeries
	{
	}
}

namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of SeriesCollectionClass, with the Guid of its default interface IVcSeriesCollection.
	/// </summary>
	[ComImport()]
	[Guid("335C3CE9-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(SeriesCollectionClass))]
	public interface SeriesCollection : IVcSeriesCollection
	{
	}
}

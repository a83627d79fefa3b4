namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of LegendClass, with the Guid of its default interface IVcLegend.
	/// </summary>
	[ComImport()]
	[Guid("335C3CBA-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(LegendClass))]
	public interface Legend : IVcLegend
	{
	}
}

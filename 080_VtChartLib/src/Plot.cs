namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of PlotClass, with the Guid of its default interface IVcPlot.
	/// </summary>
	[ComImport()]
	[Guid("335C3D0B-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(PlotClass))]
	public interface Plot : IVcPlot
	{
	}
}

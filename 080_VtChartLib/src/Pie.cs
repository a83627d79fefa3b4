namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of PieClass, with the Guid of its default interface IVcPie.
	/// </summary>
	[ComImport()]
	[Guid("335C3CCB-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(PieClass))]
	public interface Pie : IVcPie
	{
	}
}

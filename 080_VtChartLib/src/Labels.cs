namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of LabelsClass, with the Guid of its default interface IVcLabels.
	/// </summary>
	[ComImport()]
	[Guid("335C3CDD-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(LabelsClass))]
	public interface Labels : IVcLabels
	{
	}
}

namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of TitleClass, with the Guid of its default interface IVcTitle.
	/// </summary>
	[ComImport()]
	[Guid("335C3CB6-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(TitleClass))]
	public interface Title : IVcTitle
	{
	}
}

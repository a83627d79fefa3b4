namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of LCoorClass, with the Guid of its default interface IVcLCoor.
	/// </summary>
	[ComImport()]
	[Guid("335C3C96-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(LCoorClass))]
	public interface LCoor : IVcLCoor
	{
	}
}

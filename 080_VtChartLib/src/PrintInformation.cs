namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of PrintInformationClass, with the Guid of its default interface IVcPrintInformation.
	/// </summary>
	[ComImport()]
	[Guid("335C3D11-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(PrintInformationClass))]
	public interface PrintInformation : IVcPrintInformation
	{
	}
}

namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of LightSourceClass, with the Guid of its default interface IVcLightSource.
	/// </summary>
	[ComImport()]
	[Guid("335C3CBF-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(LightSourceClass))]
	public interface LightSource : IVcLightSource
	{
	}
}

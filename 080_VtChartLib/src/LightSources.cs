namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of LightSourcesClass, with the Guid of its default interface IVcLightSources.
	/// </summary>
	[ComImport()]
	[Guid("335C3CC1-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(LightSourcesClass))]
	public interface LightSources : IVcLightSources
	{
	}
}

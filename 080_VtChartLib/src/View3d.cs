namespace VtChartLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Coclass interface of View3dClass, with the Guid of its default interface IVcView3d.
	/// </summary>
	[ComImport()]
	[Guid("335C3CC5-E3F2-11D0-87E8-00A0C903B29D")]
	[CoClass(typeof(View3dClass))]
	public interface View3d : IVcView3d
	{
	}
}

using System.Runtime.InteropServices;

namespace SourceView
{
	/// <summary>
	/// Coclass interface of SourceTokenInfoClass, with the Guid of its default interface
	/// ISourceTokenInfo.
	/// </summary>
	[ComImport, Guid("D5E2D485-1BB8-11D1-8F93-EC6D05C10000"), CoClass(typeof(SourceTokenInfoClass))]
	public interface SourceTokenInfo : ISourceTokenInfo
	{
	}
}

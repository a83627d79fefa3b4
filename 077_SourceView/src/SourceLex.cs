using System.Runtime.InteropServices;

namespace SourceView
{
	/// <summary>
	/// Coclass interface of SourceLexClass, with the Guid of its default interface ISourceLexParams3.
	/// </summary>
	[ComImport, Guid("E2F4465B-CA90-47A3-AE4B-21A1AEE5501E"), CoClass(typeof(SourceLexClass))]
	public interface SourceLex : ISourceLexParams3
	{
	}
}

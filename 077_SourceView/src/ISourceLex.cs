using System.Runtime.InteropServices;

namespace SourceView
{
	/// <summary>
	/// The older lexer interface, with the members that SourceLexClass implements for it; the code
	/// gives it no Guid.
	/// </summary>
	public interface ISourceLex
	{
		void BeginLineScan([In][MarshalAs(UnmanagedType.Interface)] ISourceDoc Document, [In] int Line, [In][MarshalAs(UnmanagedType.BStr)] string LineText);

		void ScanToken([In][Out] ref SourceToken Token);

		bool EndLineScan([In][MarshalAs(UnmanagedType.Interface)] ISourceDoc Document);
	}
}

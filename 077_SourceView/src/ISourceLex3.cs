using System.Runtime.InteropServices;

namespace SourceView
{
	/// <summary>
	/// The third lexer interface, with the members that SourceLexClass implements for it; the code
	/// gives it no Guid.
	/// </summary>
	public interface ISourceLex3
	{
		void ScanToken([In][Out] ref SourceToken Token);

		bool EndLineScan([In][MarshalAs(UnmanagedType.Interface)] ISourceDoc Document);

		[return: MarshalAs(UnmanagedType.BStr)]
		string GetDesiredCase();
	}
}

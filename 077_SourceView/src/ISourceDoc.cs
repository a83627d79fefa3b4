namespace SourceView
{
	/// <summary>
	/// The document that the lexer scans and the undo operations act on; the code gives it no
	/// Guid or called members.
	/// </summary>
	public interface ISourceDoc
	{
	}
}

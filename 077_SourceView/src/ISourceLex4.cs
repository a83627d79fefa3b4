namespace SourceView
{
	/// <summary>
	/// The fourth lexer interface; the code gives it no Guid or members of its own.
	/// </summary>
	public interface ISourceLex4
	{
	}
}

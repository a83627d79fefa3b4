namespace SourceView
{
	/// <summary>
	/// Font styles of a token type; the code names none of its values.
	/// </summary>
	public enum FontStyleConstants
	{
	}
}

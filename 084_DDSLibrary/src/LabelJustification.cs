/*
 * Label justification values. Each name is tied to an explicit integer, and that integer is what a
 * COM call carries.
 */
namespace DDSLibrary
{
	public enum LabelJustification
	{
		Just_Left = 0,
		Just_Center = 1,
		Just_Right = 2
	}
}

/*
 * Ten label positions, numbered 0 to 9. The integer is what crosses COM, so renumbering changes
 * what callers pass.
 */
namespace DDSLibrary
{
	public enum LabelPosType
	{
		Pos_Top_RightJust = 0,
		Pos_Top_Center = 1,
		Pos_Top_LeftJust = 2,
		Pos_Right_High = 3,
		Pos_Right_Low = 4,
		Pos_Bottom_LeftJust = 5,
		Pos_Bottom_Center = 6,
		Pos_Bottom_RightJust = 7,
		Pos_Left_Low = 8,
		Pos_Left_High = 9
	}
}

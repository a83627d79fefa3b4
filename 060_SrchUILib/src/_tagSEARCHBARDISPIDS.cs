/*
 * Dispatch identifiers with explicit values from one to five, so reordering the members cannot
 * renumber them.
 */
namespace SrchUILib;

public enum _tagSEARCHBARDISPIDS
{
	DISPID_SOCIALUI = 0x00000001,
	DISPID_CHARACTER = 0x00000002,
	DISPID_SHOWBALLOON = 0x00000003,
	DISPID_GETCHARACTERRECT = 0x00000004,
	DISPID_SEARCHMODE = 0x00000005,
}

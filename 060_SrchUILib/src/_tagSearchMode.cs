/*
 * smMin and smInternet share zero, so smLocal is 1, smComputers 2 and smMax 3.
 */
namespace SrchUILib;

public enum _tagSearchMode
{
	smMin = 0x00000000,
	smInternet = 0x00000000,
	smLocal,
	smComputers,
	smMax,
}

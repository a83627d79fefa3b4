/*
 * Request kinds are numbered from one: crtLoad is 1, crtAnimate 2 and crtState 3.
 */
namespace SrchUILib;

public enum _tagCharRequestType
{
	crtLoad = 1,
	crtAnimate,
	crtState,
}

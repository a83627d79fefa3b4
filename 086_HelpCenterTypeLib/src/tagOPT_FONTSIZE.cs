/*
 * OPT_SMALL is 0, OPT_MEDIUM 1 and OPT_LARGE 2, matching COM by position.
 */
namespace HelpCenterTypeLib
{
    using System.Runtime.CompilerServices;

    public enum tagOPT_FONTSIZE
    {
        OPT_SMALL,
        OPT_MEDIUM,
        OPT_LARGE
    }
}

/*
 * The values are positional, from CN_URL_INVALID as 0 to CN_URL_ABORTED as 6, so their order must
 * match COM.
 */
namespace HelpCenterTypeLib
{
    using System.Runtime.CompilerServices;

    public enum tagCN_URL_STATUS
    {
        CN_URL_INVALID,
        CN_URL_NOTPROCESSED,
        CN_URL_CHECKING,
        CN_URL_MALFORMED,
        CN_URL_ALIVE,
        CN_URL_UNREACHABLE,
        CN_URL_ABORTED
    }
}

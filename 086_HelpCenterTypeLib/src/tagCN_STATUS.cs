/*
 * The values are positional (CN_NOTACTIVE 0 to CN_IDLE 2) and must match COM's numbers.
 */
namespace HelpCenterTypeLib
{
    using System.Runtime.CompilerServices;

    public enum tagCN_STATUS
    {
        CN_NOTACTIVE,
        CN_CHECKING,
        CN_IDLE
    }
}

/*
 * HS_ALL is 0 and HS_READ is 1, and this order must match the COM enum.
 */
namespace HelpCenterTypeLib
{
    using System.Runtime.CompilerServices;

    public enum tagHS_MODE
    {
        HS_ALL,
        HS_READ
    }
}

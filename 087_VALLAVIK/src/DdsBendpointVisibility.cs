/*
 * Three bendpoint visibility states: not visible 0, visible 1 and UI-active visible 2.
 */
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    public enum DdsBendpointVisibility
    {
        dbvNotVisible = 0,
        dbvVisible = 1,
        dbvUIActiveVisible = 2,
    }
}

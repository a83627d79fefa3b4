/*
 * Two bendpoint edit modes, with move as 0 and delete as 1.
 */
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    public enum DdsBendpointEditMode
    {
        dbemMove = 0,
        dbemDelete = 1,
    }
}

/*
 * Lists vertical alignments as integers 0 to 2, from top to bottom.
 */
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    public enum DdsAlignVertical
    {
        TopAlign = 0,
        CenterVertAlign = 1,
        BottomAlign = 2,
    }
}

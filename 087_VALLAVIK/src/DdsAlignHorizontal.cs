/*
 * Lists horizontal alignments as integers 0 to 2, from left to right.
 */
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    public enum DdsAlignHorizontal
    {
        LeftAlign = 0,
        CenterHorizAlign = 1,
        RightAlign = 2,
    }
}

/*
 * Names the two spine sides as integers, 0 for left and 1 for right.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum CombSpine
    {
        SpineOnLeft = 0,
        SpineOnRight = 1,
    }
}

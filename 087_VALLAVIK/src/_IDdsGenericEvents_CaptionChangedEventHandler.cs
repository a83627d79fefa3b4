/*
 * Parameterless delegate matching the generic event interface's CaptionChanged member.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsGenericEvents_CaptionChangedEventHandler();
}

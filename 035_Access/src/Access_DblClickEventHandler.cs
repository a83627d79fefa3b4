namespace Access
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Public delegate for _OptionGroupEvents.DblClickEventHandler call back.
    /// </summary>
    [ComVisible(false)]
    public delegate void _OptionGroupEvents_DblClickEventHandler(out short Cancel);
}

namespace Access
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Public delegate for _OptionGroupEvents.ClickEventHandler call back.
    /// </summary>
    [ComVisible(false)]
    public delegate void _OptionGroupEvents_ClickEventHandler();
}

namespace Access
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Public delegate for _OptionGroupEvents.ExitEventHandler call back.
    /// </summary>
    [ComVisible(false)]
    public delegate void _OptionGroupEvents_ExitEventHandler(out short Cancel);
}

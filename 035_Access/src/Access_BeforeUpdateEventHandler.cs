namespace Access
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Public delegate for _OptionGroupEvents.BeforeUpdateEventHandler call back.
    /// </summary>
    [ComVisible(false)]
    public delegate void _OptionGroupEvents_BeforeUpdateEventHandler(out short Cancel);
}

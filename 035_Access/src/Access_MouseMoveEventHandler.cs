namespace Access
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Public delegate for _OptionGroupEvents.MouseMoveEventHandler call back.
    /// </summary>
    [ComVisible(false)]
    public delegate void _OptionGroupEvents_MouseMoveEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
}

namespace DAExpressLib {
    /// <summary>
    /// Parameterless event delegate raised when playback stops.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public delegate void ISpriteCtlEvents_onstopEventHandler();
}

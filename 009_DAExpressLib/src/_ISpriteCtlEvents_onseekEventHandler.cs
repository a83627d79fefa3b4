namespace DAExpressLib {
    /// <summary>
    /// The time comes as a double, the same type Seek takes.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public delegate void ISpriteCtlEvents_onseekEventHandler(double Time);
}

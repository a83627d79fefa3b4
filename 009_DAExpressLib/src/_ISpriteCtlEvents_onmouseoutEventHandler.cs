namespace DAExpressLib {
    
    
    /// <summary>
    /// Raised with no arguments, so a handler cannot learn the pointer position.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public delegate void ISpriteCtlEvents_onmouseoutEventHandler();
}

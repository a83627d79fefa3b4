namespace DAExpressLib {
    
    
    /// <summary>
    /// Carries no arguments, like onmouseout.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public delegate void ISpriteCtlEvents_onmouseoverEventHandler();
}

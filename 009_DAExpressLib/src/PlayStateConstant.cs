/*
 * Three play states. COM exchanges only the integers 0, 1 and 2, so these must never be
 * renumbered.
 */
using System;

namespace DAExpressLib {
    
    
    [Serializable()]
    [System.Runtime.InteropServices.GuidAttribute("572F8950-D49A-11D0-89D3-00A0C90833E6")]
    public enum PlayStateConstant {
        
        Stopped = 0,
        
        Playing = 1,
        
        Paused = 2,
    }
}

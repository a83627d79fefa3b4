/*
 * Has the same three names and values 0–2 as PlayStateConstant, so casts between them agree.
 */
using System;

namespace DAExpressLib {

    [Serializable()]
    public enum __MIDL___MIDL_itf_daxpress_0000_0001 {

        Stopped = 0,

        Playing = 1,

        Paused = 2,
    }
}

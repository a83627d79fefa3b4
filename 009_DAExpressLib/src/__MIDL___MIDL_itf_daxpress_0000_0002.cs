/*
 * Two values, Forward = 0 and Backward = 1, exchanged with COM as integers.
 */
using System;

namespace DAExpressLib {

    [Serializable()]
    public enum __MIDL___MIDL_itf_daxpress_0000_0002 {

        Forward = 0,

        Backward = 1,
    }
}

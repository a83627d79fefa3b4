/*
 * LeftHanded = 0 and RightHanded = 1; COM receives only these integers.
 */
using System;

namespace DAExpressLib {

    [Serializable()]
    public enum __MIDL___MIDL_itf_daxpress_0000_0003 {

        LeftHanded = 0,

        RightHanded = 1,
    }
}

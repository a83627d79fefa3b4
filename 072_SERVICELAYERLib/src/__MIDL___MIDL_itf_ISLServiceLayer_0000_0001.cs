/*
 * Repeats SL_MediaType's names and values as a separate enum type.
 */
namespace SERVICELAYERLib {
    
    public enum __MIDL___MIDL_itf_ISLServiceLayer_0000_0001 {
        
        SL_MEDIA_IRDA = 0,

        SL_MEDIA_RS232 = 1,

        SL_MEDIA_BT = 2,

        SL_MEDIA_USB = 3,

        SL_MEDIA_UNKNOWN = 255,
    }
}

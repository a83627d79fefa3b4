/*
 * Names the services a provider can offer, numbered 0 through 5, with 255 reserved for an unknown
 * service.
 */
namespace SERVICELAYERLib {
    [System.Runtime.InteropServices.GuidAttribute("059A27E4-C620-46CF-AC61-8E219CDC3C7B")]
    public enum SL_ServiceType {
        SL_SERVICE_SYNCML = 0,
        SL_SERVICE_FT = 1,
        SL_SERVICE_OBEX = 2,
        SL_SERVICE_PHONET = 3,
        SL_SERVICE_CAPABILITY = 4,
        SL_SERVICE_PCD = 5,
        SL_SERVICE_UNKNOWN = 255,
    }
}

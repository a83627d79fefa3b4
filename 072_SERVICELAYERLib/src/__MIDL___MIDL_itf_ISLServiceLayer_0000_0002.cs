/*
 * Mirrors SL_ServiceType member for member; being a distinct type, converting between the two
 * needs an explicit cast.
 */
namespace SERVICELAYERLib {
    
    
    public enum __MIDL___MIDL_itf_ISLServiceLayer_0000_0002 {
        
        SL_SERVICE_SYNCML = 0,
        
        SL_SERVICE_FT = 1,
        
        SL_SERVICE_OBEX = 2,
        
        SL_SERVICE_PHONET = 3,

        SL_SERVICE_CAPABILITY = 4,

        SL_SERVICE_PCD = 5,
        
        SL_SERVICE_UNKNOWN = 255,
    }
}

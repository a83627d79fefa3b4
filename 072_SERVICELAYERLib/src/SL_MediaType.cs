/*
 * Names the media passed between the COM interfaces, numbered 0 through 3, with 255 marking an
 * unknown medium.
 */
namespace SERVICELAYERLib {
    [System.Runtime.InteropServices.GuidAttribute("C1000FEA-4144-47D7-B0C2-7B0BB415D6CB")]
    public enum SL_MediaType {
        SL_MEDIA_IRDA = 0,
        SL_MEDIA_RS232 = 1,
        SL_MEDIA_BT = 2,
        SL_MEDIA_USB = 3,
        SL_MEDIA_UNKNOWN = 255,
    }
}

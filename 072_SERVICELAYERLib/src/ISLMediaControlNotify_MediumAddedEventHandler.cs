/*
 * Declares the delegate signature for medium-added notifications, carrying the affected
 * SL_MediaType.
 */
namespace SERVICELAYERLib {
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISLMediaControlNotify_MediumAddedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_MediaType")] SL_MediaType eMedium);
}

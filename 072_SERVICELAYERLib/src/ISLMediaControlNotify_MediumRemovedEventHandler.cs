/*
 * Declares the delegate signature for medium-removed notifications, carrying the affected
 * SL_MediaType.
 */
namespace SERVICELAYERLib {
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISLMediaControlNotify_MediumRemovedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_MediaType")] SL_MediaType eMedium);
}

/*
 * Handler type for NoData. pCancel is passed by reference, so a value the handler assigns reaches
 * the caller.
 */
namespace CRAXDRT
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IReportEvent_NoDataEventHandler(ref bool pCancel);
}

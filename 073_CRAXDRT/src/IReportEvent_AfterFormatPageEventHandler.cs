/*
 * Handler type for AfterFormatPage, taking the same page number.
 */
namespace CRAXDRT
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IReportEvent_AfterFormatPageEventHandler(int PageNumber);
}

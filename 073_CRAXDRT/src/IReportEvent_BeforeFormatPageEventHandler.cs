/*
 * Handler type for BeforeFormatPage, with the same page number parameter.
 */
namespace CRAXDRT
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IReportEvent_BeforeFormatPageEventHandler(int PageNumber);
}

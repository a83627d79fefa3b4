/*
 * Sink object for the event interface, with a cookie field its constructor sets to zero.
 */
namespace PDFILELib
{
    // Sink helper

    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DPDFileEvents_SinkHelper : _DPDFileEvents
    {
        public int m_dwCookie;
        internal _DPDFileEvents_SinkHelper() { this.m_dwCookie = 0; }
    }
}

namespace PDFILELib
{
    using System.Runtime.InteropServices;

    // The Guid is the one _DPDFileEvents_EventProvider asks the connection point for; the code
    // names no event of it.
    [ComImport]
    [Guid("F8B83F03-5AD7-11D1-9F48-0060972CE413")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DPDFileEvents
    {
    }

    [ComEventInterface(typeof(_DPDFileEvents), typeof(_DPDFileEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DPDFileEvents_Event
    {
    }

    // The coclass interface carries the Guid of its default interface, _DPDFile.
    [ComImport]
    [Guid("F8B83F02-5AD7-11D1-9F48-0060972CE413")]
    [CoClass(typeof(PDFileClass))]
    public interface PDFile : _DPDFile, _DPDFileEvents_Event
    {
    }
}

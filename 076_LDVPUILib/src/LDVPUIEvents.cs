namespace LDVPUILib
{
    using System.Runtime.InteropServices;

    // The Guid is the one _DLDVPUIEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("536604C1-B82E-11D1-8252-00A0C95C0756")]
    public interface _DLDVPUIEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPUIEvents), typeof(_DLDVPUIEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPUIEvents_Event
    {
    }

    // The coclass interfaces carry the Guid of their coclass's default interface.
    [ComImport]
    [CoClass(typeof(LDVPUIClass))]
    [Guid("536604C0-B82E-11D1-8252-00A0C95C0756")]
    public interface LDVPUI : _DLDVPUI, _DLDVPUIEvents_Event
    {
    }
}

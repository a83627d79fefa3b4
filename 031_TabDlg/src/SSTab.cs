namespace TabDlg
{
    using System.Runtime.InteropServices;

    // The part's code gives no Guid, DispIds or members for these interfaces; SSTabClass
    // implements them, and no event of DSSTabCtlEvents is named anywhere.
    public interface ISSTabCtl
    {
    }

    public interface DSSTabCtlEvents
    {
    }

    [ComVisible(false)]
    public interface DSSTabCtlEvents_Event
    {
    }

    [CoClass(typeof(SSTabClass))]
    public interface SSTab : ISSTabCtl, DSSTabCtlEvents_Event
    {
    }
}

namespace VsHelp
{
    using System.Runtime.InteropServices;

    // The coclass interface carries the Guid of its default interface, Help.
    [ComImport]
    [Guid("4A791148-19E4-11D3-B86B-00C04F79F802")]
    [CoClass(typeof(DExploreAppObjClass))]
    public interface DExploreAppObj : Help, IVsHelpEvents_Event
    {
    }

    public partial class DExploreAppObjClass
    {
        public virtual extern event IVsHelpEvents_OnFilterChangedEventHandler OnFilterChanged;

        public virtual extern event IVsHelpEvents_OnCollectionChangedEventHandler OnCollectionChanged;
    }

    [ComEventInterface(typeof(IVsHelpEvents), typeof(IVsHelpEvents_EventProvider))]
    [ComVisible(false)]
    public interface IVsHelpEvents_Event
    {
        event IVsHelpEvents_OnFilterChangedEventHandler OnFilterChanged;

        event IVsHelpEvents_OnCollectionChangedEventHandler OnCollectionChanged;
    }
}

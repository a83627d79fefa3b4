namespace BrasaTor
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The source interfaces that the sink helpers implement: their Guids are the ones their event
    // providers ask the connection points for, their methods the sink helpers' own. The code gives
    // no DispIds for them, nor a Guid for IFolder or members for Category.
    [ComImport]
    [Guid("7B515EC6-3DA4-4FDE-B6E5-6D4DA659EC5D")]
    public interface IFolderEvents
    {
        void OnSearchDelete([In, MarshalAs(UnmanagedType.BStr)] string ID);

        void OnSearchUpdate([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

        void OnSearchAdd([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

        void OnFolderDelete([In, MarshalAs(UnmanagedType.BStr)] string ID);

        void OnFolderUpdate([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

        void OnFolderAdd([In, MarshalAs(UnmanagedType.BStr)] string Location);
    }

    [ComImport]
    [Guid("D453885E-BF66-419D-BC15-5A80984012A3")]
    public interface ISearchEvents
    {
        void OnResultDelete(string a);

        void OnResultUpdate(string a, string b, string c, string d, int e, ResultFlagsEnum f, bool g);

        void OnResultAdd(string a, string b, string c, string d, int e, ResultFlagsEnum f, bool g);
    }

    [ComImport]
    [Guid("50C954FB-B13A-4B24-96CC-8D8990191708")]
    public interface DSearchEvents
    {
        void OnResultDelete(string a);

        void OnResultUpdate(string a, string b, string c, string d, int e, ResultFlagsEnum f, bool g);

        void OnResultAdd(string a, string b, string c, string d, int e, ResultFlagsEnum f, bool g);
    }

    [ComVisible(false)]
    public delegate void IFolderEvents_OnSearchDeleteEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ID);

    [ComVisible(false)]
    public delegate void IFolderEvents_OnSearchUpdateEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

    [ComVisible(false)]
    public delegate void IFolderEvents_OnSearchAddEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

    [ComVisible(false)]
    public delegate void IFolderEvents_OnFolderDeleteEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ID);

    [ComVisible(false)]
    public delegate void IFolderEvents_OnFolderUpdateEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

    [ComVisible(false)]
    public delegate void IFolderEvents_OnFolderAddEventHandler([In, MarshalAs(UnmanagedType.BStr)] string Location);

    [ComVisible(false)]
    public delegate void ISearchEvents_OnResultDeleteEventHandler(string a);

    [ComVisible(false)]
    public delegate void ISearchEvents_OnResultUpdateEventHandler(string a, string b, string c, string d, int e, ResultFlagsEnum f, bool g);

    [ComVisible(false)]
    public delegate void ISearchEvents_OnResultAddEventHandler(string a, string b, string c, string d, int e, ResultFlagsEnum f, bool g);

    [ComVisible(false)]
    public delegate void DSearchEvents_OnResultDeleteEventHandler(string a);

    [ComVisible(false)]
    public delegate void DSearchEvents_OnResultUpdateEventHandler(string a, string b, string c, string d, int e, ResultFlagsEnum f, bool g);

    [ComVisible(false)]
    public delegate void DSearchEvents_OnResultAddEventHandler(string a, string b, string c, string d, int e, ResultFlagsEnum f, bool g);

    [ComVisible(false)]
    public delegate void ISearchEngineEvents_OnSearchEngineProgressChangeEventHandler([In, MarshalAs(UnmanagedType.BStr)] string SearchEngine, [In] int Value);

    public interface IFolder
    {
        [DispId(3)]
        bool CreateFolder([In, MarshalAs(UnmanagedType.BStr)] string Name);

        [DispId(4)]
        bool DeleteFolder([In, MarshalAs(UnmanagedType.BStr)] string Name);

        [DispId(6)]
        bool DeleteSearch([In, MarshalAs(UnmanagedType.BStr)] string ID);
    }

    public interface Category
    {
    }

    // Coclass interfaces: each carries the Guid of its class's default interface; the code gives
    // none for IFolder, so Folder is a plain interface.
    [ComImport]
    [Guid("E9BB8136-A842-47FA-98BC-B92BBCBD643C")]
    [CoClass(typeof(CategoryCollectionClass))]
    public interface CategoryCollection : ICategoryCollection
    {
    }

    public interface Folder : IFolder, DFolderEvents_Event
    {
    }

    [ComImport]
    [Guid("B853C4E5-F5A9-4F77-A4A8-BB0AF71FACA6")]
    [CoClass(typeof(FolderCollectionClass))]
    public interface FolderCollection : IFolderCollection
    {
    }

    [ComImport]
    [Guid("B3DBC8ED-54BB-45D4-8953-49C67212F868")]
    [CoClass(typeof(InternalApplicationClass))]
    public interface InternalApplication : IInternalApplication
    {
    }

    [ComImport]
    [Guid("6378260C-B855-49E2-AF54-9E2FC84D94EF")]
    [CoClass(typeof(ResultCollectionClass))]
    public interface ResultCollection : IResultCollection
    {
    }

    [ComImport]
    [Guid("EB05D0F6-4EEC-46B0-A696-7839F9513275")]
    [CoClass(typeof(SearchClass))]
    public interface Search : ISearch, DSearchEvents_Event
    {
    }

    [ComImport]
    [Guid("F0563E30-F0FB-4B64-86B6-617DCC9113F6")]
    [CoClass(typeof(SearchCollectionClass))]
    public interface SearchCollection : ISearchCollection
    {
    }

    // Events that share a name with an event of another source interface on the same class are
    // named X_Event_Name: C# lets a ComImport class bind neither explicit events nor two events of
    // one name.
    [ComEventInterface(typeof(DApplicationEvents), typeof(DApplicationEvents_EventProvider))]
    [ComVisible(false)]
    public partial interface DApplicationEvents_Event
    {
        event DApplicationEvents_OnApplicationProgressChangeEventHandler OnApplicationProgressChange;

        event DApplicationEvents_OnApplicationStatusChangeEventHandler OnApplicationStatusChange;

        event DApplicationEvents_OnApplicationCloseEventHandler OnApplicationClose;
    }

    [ComEventInterface(typeof(IApplicationEvents), typeof(IApplicationEvents_EventProvider))]
    [ComVisible(false)]
    public partial interface IApplicationEvents_Event
    {
        event IApplicationEvents_OnApplicationProgressChangeEventHandler IApplicationEvents_Event_OnApplicationProgressChange;

        event IApplicationEvents_OnApplicationStatusChangeEventHandler IApplicationEvents_Event_OnApplicationStatusChange;

        event IApplicationEvents_OnApplicationCloseEventHandler IApplicationEvents_Event_OnApplicationClose;
    }

    [ComEventInterface(typeof(DSearchEngineEvents), typeof(DSearchEngineEvents_EventProvider))]
    [ComVisible(false)]
    public partial interface DSearchEngineEvents_Event
    {
        event DSearchEngineEvents_OnSearchEngineProgressChangeEventHandler OnSearchEngineProgressChange;
    }

    [ComEventInterface(typeof(ISearchEngineEvents), typeof(ISearchEngineEvents_EventProvider))]
    [ComVisible(false)]
    public partial interface ISearchEngineEvents_Event
    {
        event ISearchEngineEvents_OnSearchEngineProgressChangeEventHandler ISearchEngineEvents_Event_OnSearchEngineProgressChange;

        event IApplicationEvents_OnApplicationProgressChangeEventHandler_2 ISearchEngineEvents_Event_OnApplicationProgressChange;

        event IApplicationEvents_OnApplicationStatusChangeEventHandler_2 ISearchEngineEvents_Event_OnApplicationStatusChange;

        event IApplicationEvents_OnApplicationCloseEventHandler_2 ISearchEngineEvents_Event_OnApplicationClose;
    }

    [ComEventInterface(typeof(DFolderEvents), typeof(DFolderEvents_EventProvider))]
    [ComVisible(false)]
    public partial interface DFolderEvents_Event
    {
    }

    [ComEventInterface(typeof(IFolderEvents), typeof(IFolderEvents_EventProvider))]
    [ComVisible(false)]
    public interface IFolderEvents_Event
    {
        event IFolderEvents_OnSearchDeleteEventHandler IFolderEvents_Event_OnSearchDelete;

        event IFolderEvents_OnSearchUpdateEventHandler IFolderEvents_Event_OnSearchUpdate;

        event IFolderEvents_OnSearchAddEventHandler IFolderEvents_Event_OnSearchAdd;

        event IFolderEvents_OnFolderDeleteEventHandler IFolderEvents_Event_OnFolderDelete;

        event IFolderEvents_OnFolderUpdateEventHandler IFolderEvents_Event_OnFolderUpdate;

        event IFolderEvents_OnFolderAddEventHandler IFolderEvents_Event_OnFolderAdd;
    }

    [ComEventInterface(typeof(DSearchEvents), typeof(DSearchEvents_EventProvider))]
    [ComVisible(false)]
    public interface DSearchEvents_Event
    {
        event DSearchEvents_OnResultDeleteEventHandler OnResultDelete;

        event DSearchEvents_OnResultUpdateEventHandler OnResultUpdate;

        event DSearchEvents_OnResultAddEventHandler OnResultAdd;
    }

    [ComEventInterface(typeof(ISearchEvents), typeof(ISearchEvents_EventProvider))]
    [ComVisible(false)]
    public interface ISearchEvents_Event
    {
        event ISearchEvents_OnResultDeleteEventHandler ISearchEvents_Event_OnResultDelete;

        event ISearchEvents_OnResultUpdateEventHandler ISearchEvents_Event_OnResultUpdate;

        event ISearchEvents_OnResultAddEventHandler ISearchEvents_Event_OnResultAdd;
    }

    // The events the classes raise through their source interfaces, bound by the runtime.
    public partial class ApplicationClass
    {
        public virtual extern event DApplicationEvents_OnApplicationProgressChangeEventHandler OnApplicationProgressChange;

        public virtual extern event DApplicationEvents_OnApplicationStatusChangeEventHandler OnApplicationStatusChange;

        public virtual extern event DApplicationEvents_OnApplicationCloseEventHandler OnApplicationClose;

        public virtual extern event IApplicationEvents_OnApplicationProgressChangeEventHandler IApplicationEvents_Event_OnApplicationProgressChange;

        public virtual extern event IApplicationEvents_OnApplicationStatusChangeEventHandler IApplicationEvents_Event_OnApplicationStatusChange;

        public virtual extern event IApplicationEvents_OnApplicationCloseEventHandler IApplicationEvents_Event_OnApplicationClose;

        public virtual extern event DSearchEngineEvents_OnSearchEngineProgressChangeEventHandler OnSearchEngineProgressChange;

        public virtual extern event ISearchEngineEvents_OnSearchEngineProgressChangeEventHandler ISearchEngineEvents_Event_OnSearchEngineProgressChange;

        public virtual extern event IApplicationEvents_OnApplicationProgressChangeEventHandler_2 ISearchEngineEvents_Event_OnApplicationProgressChange;

        public virtual extern event IApplicationEvents_OnApplicationStatusChangeEventHandler_2 ISearchEngineEvents_Event_OnApplicationStatusChange;

        public virtual extern event IApplicationEvents_OnApplicationCloseEventHandler_2 ISearchEngineEvents_Event_OnApplicationClose;
    }

    public partial class FolderClass
    {
        public virtual extern event DFolderEvents_OnSearchDeleteEventHandler OnSearchDelete;

        public virtual extern event DFolderEvents_OnSearchUpdateEventHandler OnSearchUpdate;

        public virtual extern event DFolderEvents_OnSearchAddEventHandler OnSearchAdd;

        public virtual extern event DFolderEvents_OnFolderDeleteEventHandler OnFolderDelete;

        public virtual extern event DFolderEvents_OnFolderUpdateEventHandler OnFolderUpdate;

        public virtual extern event DFolderEvents_OnFolderAddEventHandler OnFolderAdd;

        public virtual extern event IFolderEvents_OnSearchDeleteEventHandler IFolderEvents_Event_OnSearchDelete;

        public virtual extern event IFolderEvents_OnSearchUpdateEventHandler IFolderEvents_Event_OnSearchUpdate;

        public virtual extern event IFolderEvents_OnSearchAddEventHandler IFolderEvents_Event_OnSearchAdd;

        public virtual extern event IFolderEvents_OnFolderDeleteEventHandler IFolderEvents_Event_OnFolderDelete;

        public virtual extern event IFolderEvents_OnFolderUpdateEventHandler IFolderEvents_Event_OnFolderUpdate;

        public virtual extern event IFolderEvents_OnFolderAddEventHandler IFolderEvents_Event_OnFolderAdd;
    }

    public partial class SearchClass
    {
        public virtual extern event DSearchEvents_OnResultDeleteEventHandler OnResultDelete;

        public virtual extern event DSearchEvents_OnResultUpdateEventHandler OnResultUpdate;

        public virtual extern event DSearchEvents_OnResultAddEventHandler OnResultAdd;

        public virtual extern event ISearchEvents_OnResultDeleteEventHandler ISearchEvents_Event_OnResultDelete;

        public virtual extern event ISearchEvents_OnResultUpdateEventHandler ISearchEvents_Event_OnResultUpdate;

        public virtual extern event ISearchEvents_OnResultAddEventHandler ISearchEvents_Event_OnResultAdd;
    }

    internal sealed partial class DApplicationEvents_EventProvider
    {
        event DApplicationEvents_OnApplicationProgressChangeEventHandler DApplicationEvents_Event.OnApplicationProgressChange
        {
            add { this.add_OnApplicationProgressChange(value); }
            remove { this.remove_OnApplicationProgressChange(value); }
        }

        event DApplicationEvents_OnApplicationStatusChangeEventHandler DApplicationEvents_Event.OnApplicationStatusChange
        {
            add { this.add_OnApplicationStatusChange(value); }
            remove { this.remove_OnApplicationStatusChange(value); }
        }

        event DApplicationEvents_OnApplicationCloseEventHandler DApplicationEvents_Event.OnApplicationClose
        {
            add { this.add_OnApplicationClose(value); }
            remove { this.remove_OnApplicationClose(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (DApplicationEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class IApplicationEvents_EventProvider
    {
        event IApplicationEvents_OnApplicationProgressChangeEventHandler IApplicationEvents_Event.IApplicationEvents_Event_OnApplicationProgressChange
        {
            add { this.add_OnApplicationProgressChange(value); }
            remove { this.remove_OnApplicationProgressChange(value); }
        }

        event IApplicationEvents_OnApplicationStatusChangeEventHandler IApplicationEvents_Event.IApplicationEvents_Event_OnApplicationStatusChange
        {
            add { this.add_OnApplicationStatusChange(value); }
            remove { this.remove_OnApplicationStatusChange(value); }
        }

        event IApplicationEvents_OnApplicationCloseEventHandler IApplicationEvents_Event.IApplicationEvents_Event_OnApplicationClose
        {
            add { this.add_OnApplicationClose(value); }
            remove { this.remove_OnApplicationClose(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IApplicationEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class DSearchEngineEvents_EventProvider
    {
        event DSearchEngineEvents_OnSearchEngineProgressChangeEventHandler DSearchEngineEvents_Event.OnSearchEngineProgressChange
        {
            add { this.add_OnSearchEngineProgressChange(value); }
            remove { this.remove_OnSearchEngineProgressChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (DSearchEngineEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class ISearchEngineEvents_EventProvider
    {
        event ISearchEngineEvents_OnSearchEngineProgressChangeEventHandler ISearchEngineEvents_Event.ISearchEngineEvents_Event_OnSearchEngineProgressChange
        {
            add { this.add_OnSearchEngineProgressChange(value); }
            remove { this.remove_OnSearchEngineProgressChange(value); }
        }

        event IApplicationEvents_OnApplicationProgressChangeEventHandler_2 ISearchEngineEvents_Event.ISearchEngineEvents_Event_OnApplicationProgressChange
        {
            add { this.add_OnApplicationProgressChange(value); }
            remove { this.remove_OnApplicationProgressChange(value); }
        }

        event IApplicationEvents_OnApplicationStatusChangeEventHandler_2 ISearchEngineEvents_Event.ISearchEngineEvents_Event_OnApplicationStatusChange
        {
            add { this.add_OnApplicationStatusChange(value); }
            remove { this.remove_OnApplicationStatusChange(value); }
        }

        event IApplicationEvents_OnApplicationCloseEventHandler_2 ISearchEngineEvents_Event.ISearchEngineEvents_Event_OnApplicationClose
        {
            add { this.add_OnApplicationClose(value); }
            remove { this.remove_OnApplicationClose(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ISearchEngineEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class DFolderEvents_EventProvider
    {
        event DFolderEvents_OnSearchDeleteEventHandler DFolderEvents_Event.OnSearchDelete
        {
            add { this.add_OnSearchDelete(value); }
            remove { this.remove_OnSearchDelete(value); }
        }

        event DFolderEvents_OnSearchUpdateEventHandler DFolderEvents_Event.OnSearchUpdate
        {
            add { this.add_OnSearchUpdate(value); }
            remove { this.remove_OnSearchUpdate(value); }
        }

        event DFolderEvents_OnSearchAddEventHandler DFolderEvents_Event.OnSearchAdd
        {
            add { this.add_OnSearchAdd(value); }
            remove { this.remove_OnSearchAdd(value); }
        }

        event DFolderEvents_OnFolderDeleteEventHandler DFolderEvents_Event.OnFolderDelete
        {
            add { this.add_OnFolderDelete(value); }
            remove { this.remove_OnFolderDelete(value); }
        }

        event DFolderEvents_OnFolderUpdateEventHandler DFolderEvents_Event.OnFolderUpdate
        {
            add { this.add_OnFolderUpdate(value); }
            remove { this.remove_OnFolderUpdate(value); }
        }

        event DFolderEvents_OnFolderAddEventHandler DFolderEvents_Event.OnFolderAdd
        {
            add { this.add_OnFolderAdd(value); }
            remove { this.remove_OnFolderAdd(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (DFolderEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class IFolderEvents_EventProvider
    {
        event IFolderEvents_OnSearchDeleteEventHandler IFolderEvents_Event.IFolderEvents_Event_OnSearchDelete
        {
            add { this.add_OnSearchDelete(value); }
            remove { this.remove_OnSearchDelete(value); }
        }

        event IFolderEvents_OnSearchUpdateEventHandler IFolderEvents_Event.IFolderEvents_Event_OnSearchUpdate
        {
            add { this.add_OnSearchUpdate(value); }
            remove { this.remove_OnSearchUpdate(value); }
        }

        event IFolderEvents_OnSearchAddEventHandler IFolderEvents_Event.IFolderEvents_Event_OnSearchAdd
        {
            add { this.add_OnSearchAdd(value); }
            remove { this.remove_OnSearchAdd(value); }
        }

        event IFolderEvents_OnFolderDeleteEventHandler IFolderEvents_Event.IFolderEvents_Event_OnFolderDelete
        {
            add { this.add_OnFolderDelete(value); }
            remove { this.remove_OnFolderDelete(value); }
        }

        event IFolderEvents_OnFolderUpdateEventHandler IFolderEvents_Event.IFolderEvents_Event_OnFolderUpdate
        {
            add { this.add_OnFolderUpdate(value); }
            remove { this.remove_OnFolderUpdate(value); }
        }

        event IFolderEvents_OnFolderAddEventHandler IFolderEvents_Event.IFolderEvents_Event_OnFolderAdd
        {
            add { this.add_OnFolderAdd(value); }
            remove { this.remove_OnFolderAdd(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IFolderEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class DSearchEvents_EventProvider
    {
        event DSearchEvents_OnResultDeleteEventHandler DSearchEvents_Event.OnResultDelete
        {
            add { this.add_OnResultDelete(value); }
            remove { this.remove_OnResultDelete(value); }
        }

        event DSearchEvents_OnResultUpdateEventHandler DSearchEvents_Event.OnResultUpdate
        {
            add { this.add_OnResultUpdate(value); }
            remove { this.remove_OnResultUpdate(value); }
        }

        event DSearchEvents_OnResultAddEventHandler DSearchEvents_Event.OnResultAdd
        {
            add { this.add_OnResultAdd(value); }
            remove { this.remove_OnResultAdd(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (DSearchEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class ISearchEvents_EventProvider
    {
        event ISearchEvents_OnResultDeleteEventHandler ISearchEvents_Event.ISearchEvents_Event_OnResultDelete
        {
            add { this.add_OnResultDelete(value); }
            remove { this.remove_OnResultDelete(value); }
        }

        event ISearchEvents_OnResultUpdateEventHandler ISearchEvents_Event.ISearchEvents_Event_OnResultUpdate
        {
            add { this.add_OnResultUpdate(value); }
            remove { this.remove_OnResultUpdate(value); }
        }

        event ISearchEvents_OnResultAddEventHandler ISearchEvents_Event.ISearchEvents_Event_OnResultAdd
        {
            add { this.add_OnResultAdd(value); }
            remove { this.remove_OnResultAdd(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ISearchEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}

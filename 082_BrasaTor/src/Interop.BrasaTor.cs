#pragma warning disable 1591

namespace BrasaTor
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// Delegate declaration
    /// </summary>
    public delegate void DSearchEngineEvents_OnSearchEngineProgressChangeEventHandler([In, MarshalAs(UnmanagedType.BStr)] string StatusMsg, [In] int ProgressPercent);

    /// <summary>
    /// Delegate declaration
    /// </summary>
    public delegate void DApplicationEvents_OnStatusChangedEventHandler([In] ApplicationStatusEnum Status);

    /// <summary>
    /// Delegate declaration
    /// </summary>
    public delegate void DFolderEvents_OnSearchDeleteEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ID);

    /// <summary>
    /// Delegate declaration
    /// </summary>
    public delegate void DFolderEvents_OnSearchUpdateEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

    /// <summary>
    /// Delegate declaration
    /// </summary>
    public delegate void DFolderEvents_OnSearchAddEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

    /// <summary>
    /// Delegate declaration
    /// </summary>
    public delegate void DFolderEvents_OnFolderDeleteEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ID);

    /// <summary>
    /// Delegate declaration
    /// </summary>
    public delegate void DFolderEvents_OnFolderUpdateEventHandler([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

    /// <summary>
    /// Delegate declaration
    /// </summary>
    public delegate void DFolderEvents_OnFolderAddEventHandler([In, MarshalAs(UnmanagedType.BStr)] string Location);

    /// <summary>
    /// Enumerator declaration
    /// </summary>
    [Guid("F785FE38-8985-46C9-861F-429E91E1E5FC")]
    public enum ApplicationStatusEnum
    {
        /// <summary>
        /// These values cross the COM boundary as integers, so renumbering or reordering entries
        /// would break existing callers and sinks.
        /// </summary>
        stIdle = 0,
        stSearching = 1,
        stAnalyzing = 2,
        stBusy = 3,
        stPreparing = 4,
        stEngineUpdate = 5,
        stDetectingConnection = 6,
    }

    // Another version of these five interfaces, under other Guids than the ones that the part's
    // event providers and sink helpers join (those stand in ApplicationFolderAndCategoryTypes.cs
    // and ISearchEngineEvents.cs): kept, and left out of the build.
#if BRASATOR_OTHER_VERSION
    /// <summary>
    /// EventInterface declaration
    /// </summary>
    [ComImport()]
    [Guid("6CF49FCC-E406-4683-B917-E5689C2173EF")]
    [TypeLibType(51)]
    [InterfaceType(2)]
    public interface DSearchEngineEvents
    {
        /// <summary>
        /// The DispId must match the type library; dispatch sinks are called by number, not by
        /// name.
        /// </summary>
        [DispId(1)]
        void OnSearchEngineProgressChange([In, MarshalAs(UnmanagedType.BStr)] string StatusMsg, [In] int ProgressPercent);
    }

    /// <summary>
    /// Interface declaration
    /// </summary>
    [ComImport()]
    [Guid("98C9FAC2-6916-45E5-9BF1-926F71D35A7F")]
    [TypeLibType(4112)]
    [InterfaceType(1)]
    public interface ISearchEngineEvents
    {
        [DispId(1)]
        void OnSearchEngineProgressChange([In, MarshalAs(UnmanagedType.BStr)] string StatusMsg, [In] int ProgressPercent);
    }

    /// <summary>
    /// Interface declaration
    /// </summary>
    [ComImport()]
    [Guid("5D2F0DCB-FFAB-498C-BEBB-92067D6417EB")]
    [TypeLibType(4160)]
    public interface IApplication
    {
        /// <summary>
        /// Returns an int status code for the query under the given mode and category; what each
        /// value means is defined by the agent.
        /// </summary>
        [DispId(15)]
        int ValidateQuery([In] SearchModeEnum Mode, [In, MarshalAs(UnmanagedType.Interface)] Category Category, [In, MarshalAs(UnmanagedType.BStr)] string Query);

        [DispId(17)]
        bool TrackPage([In, MarshalAs(UnmanagedType.BStr)] string URI);

        [DispId(18)]
        bool IsPageTracked([In, MarshalAs(UnmanagedType.BStr)] string URI);

        [DispId(9)]
        bool ShowCategoryOptions([In, MarshalAs(UnmanagedType.Interface)] Category Category);

        [DispId(6)]
        bool ShowAbout();

        [DispId(7)]
        bool ShowNewSearch();

        [DispId(10)]
        bool ShowOptions();

        [DispId(12)]
        bool ShowTrackingOptions();

        /// <summary>
        /// ForceAll defaults to false when it is omitted through late binding or a caller that
        /// supports optional arguments.
        /// </summary>
        [DispId(13)]
        bool StartEngineUpdate([In] OperationFlagsEnum OperationFlags, [In, Optional, DefaultParameterValue(false)] bool ForceAll);

        /// <summary>
        /// Returns a Search object for the query run. Category and Folder are passed as COM
        /// interface pointers.
        /// </summary>
        [DispId(16)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Search StartSearch([In, MarshalAs(UnmanagedType.BStr)] string Query, [In, MarshalAs(UnmanagedType.Interface)] Category Category, [In] SearchModeEnum SearchMode, [In] OperationFlagsEnum OperationFlags, [In, MarshalAs(UnmanagedType.Interface)] Folder Folder);

        [DispId(5)]
        void Stop();

        [DispId(11)]
        void BrowseLocation([In, MarshalAs(UnmanagedType.BStr)] string Location);
    }

    /// <summary>
    /// Interface declaration
    /// </summary>
    [ComImport()]
    [Guid("B846AD0E-BE10-4353-80ED-8DC4F0BD5046")]
    [TypeLibType(4112)]
    [InterfaceType(1)]
    public interface IApplicationEvents
    {
        /// <summary>
        /// OnStatusChanged on the vtable interface carries the enum value directly.
        /// </summary>
        [DispId(1)]
        void OnStatusChanged([In] ApplicationStatusEnum Status);
    }

    /// <summary>
    /// ComEventInterface declaration
    /// </summary>
    [ComImport()]
    [Guid("6C46A88B-81BE-4474-8E23-0B61287E8042")]
    [InterfaceType(2)]
    [TypeLibType(51)]
    public interface DApplicationEvents
    {
        /// <summary>
        /// Like IApplicationEvents.OnStatusChanged, this dispatch event takes the status as
        /// ApplicationStatusEnum, so a sink on this interface receives the numeric values 0 to 6.
        /// </summary>
        [DispId(1)]
        void OnStatusChanged([In] ApplicationStatusEnum Status);
    }
#endif

    /// <summary>
    /// EventInterface declaration
    /// </summary>
    [ComImport()]
    // The Guid that DFolderEvents_EventProvider asks for, as every other provider of the part asks
    // for its interface's; 3EBCC3C7-8086-41BA-B1A3-93BE2DA690FE stood here, of the other version.
    [Guid("84FA9361-FB98-4434-9764-F002244FB9EC")]
    [TypeLibType(4160)]
    [InterfaceType(2)]
    public interface DFolderEvents
    {
        /// <summary>
        /// DispIds 1 to 6 fix the order in which the agent identifies folder and search events;
        /// changing them would send callbacks to the wrong handler.
        /// </summary>
        [DispId(1)]
        void OnSearchDelete([In, MarshalAs(UnmanagedType.BStr)] string ID);

        [DispId(2)]
        void OnSearchUpdate([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

        [DispId(3)]
        void OnSearchAdd([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

        [DispId(4)]
        void OnFolderDelete([In, MarshalAs(UnmanagedType.BStr)] string ID);

        [DispId(5)]
        void OnFolderUpdate([In, MarshalAs(UnmanagedType.BStr)] string ID, [In, MarshalAs(UnmanagedType.BStr)] string Location);

        [DispId(6)]
        void OnFolderAdd([In, MarshalAs(UnmanagedType.BStr)] string Location);
    }

    /// <summary>
    /// CoClass: Application, Default Interface: Application
    /// </summary>
    [ComImport()]
    [Guid("563C2ADC-0363-4141-9E0D-49ED544E3B82")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("BrasaTor.DApplicationEvents\0BrasaTor.IApplicationEvents\0BrasaTor.DSearchEngineEvents\0BrasaTor.ISearchEngineEvents\0\0")]
    [TypeLibType(2)]
    public partial class ApplicationClass : IApplication, Application, DApplicationEvents_Event, IApplicationEvents_Event, DSearchEngineEvents_Event, ISearchEngineEvents_Event
    {
        /// <summary>
        /// InternalCall with extern routes each call through the runtime's COM interop to the
        /// underlying object; the DispIds here must stay the same as on IApplication and
        /// Application.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        extern public virtual int ValidateQuery([In] SearchModeEnum Mode, [In, MarshalAs(UnmanagedType.Interface)] Category Category, [In, MarshalAs(UnmanagedType.BStr)] string Query);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(17)]
        extern public virtual bool TrackPage([In, MarshalAs(UnmanagedType.BStr)] string URI);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(18)]
        extern public virtual bool IsPageTracked([In, MarshalAs(UnmanagedType.BStr)] string URI);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        extern public virtual bool ShowCategoryOptions([In, MarshalAs(UnmanagedType.Interface)] Category Category);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        extern public virtual bool ShowAbout();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        extern public virtual bool ShowNewSearch();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        extern public virtual bool ShowOptions();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        extern public virtual bool ShowTrackingOptions();

        /// <summary>
        /// The coclass repeats the default of false for ForceAll but does not mark the parameter
        /// Optional, so C# callers working through the class type must supply it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        extern public virtual bool StartEngineUpdate([In] OperationFlagsEnum OperationFlags, [In, DefaultParameterValue(false)] bool ForceAll);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern public virtual Search StartSearch([In, MarshalAs(UnmanagedType.BStr)] string Query, [In, MarshalAs(UnmanagedType.Interface)] Category Category, [In] SearchModeEnum SearchMode, [In] OperationFlagsEnum OperationFlags, [In, MarshalAs(UnmanagedType.Interface)] Folder Folder);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        extern public virtual void Stop();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        extern public virtual void BrowseLocation([In, MarshalAs(UnmanagedType.BStr)] string Location);
    }

    /// <summary>
    /// Interface declaration
    /// </summary>
    [ComImport()]
    [Guid("6B97EBB1-9824-43B5-8A03-657FB226CFCF")]
    [TypeLibType(4160)]
    public interface Application
    {
        [DispId(15)]
        int ValidateQuery([In] SearchModeEnum Mode, [In, MarshalAs(UnmanagedType.Interface)] Category Category, [In, MarshalAs(UnmanagedType.BStr)] string Query);

        [DispId(17)]
        bool TrackPage([In, MarshalAs(UnmanagedType.BStr)] string URI);

        [DispId(18)]
        bool IsPageTracked([In, MarshalAs(UnmanagedType.BStr)] string URI);

        [DispId(9)]
        bool ShowCategoryOptions([In, MarshalAs(UnmanagedType.Interface)] Category Category);

        [DispId(6)]
        bool ShowAbout();

        [DispId(7)]
        bool ShowNewSearch();

        [DispId(10)]
        bool ShowOptions();

        [DispId(12)]
        bool ShowTrackingOptions();

        [DispId(13)]
        bool StartEngineUpdate([In] OperationFlagsEnum OperationFlags, [In, Optional, DefaultParameterValue(false)] bool ForceAll);

        [DispId(16)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Search StartSearch([In, MarshalAs(UnmanagedType.BStr)] string Query, [In, MarshalAs(UnmanagedType.Interface)] Category Category, [In] SearchModeEnum SearchMode, [In] OperationFlagsEnum OperationFlags, [In, MarshalAs(UnmanagedType.Interface)] Folder Folder);

        [DispId(5)]
        void Stop();

        [DispId(11)]
        void BrowseLocation([In, MarshalAs(UnmanagedType.BStr)] string Location);
    }

    /// <summary>
    /// Interface declaration
    /// </summary>
    [ComImport()]
    [Guid("1058F018-05C3-4381-88AD-572553BFD57D")]
    [TypeLibType(4160)]
    public partial interface DApplicationEvents_Event
    {
    }

    /// <summary>
    /// Interface declaration
    /// </summary>
    [ComImport()]
    [Guid("1F3E1975-74D7-4E6B-BCD1-6F810BAE72F5")]
    [TypeLibType(4160)]
    public partial interface DFolderEvents_Event
    {
        /// <summary>
        /// One event per DFolderEvents method, each added and removed through
        /// DFolderEvents_EventProvider.
        /// </summary>
        event DFolderEvents_OnSearchDeleteEventHandler OnSearchDelete;

        event DFolderEvents_OnSearchUpdateEventHandler OnSearchUpdate;

        event DFolderEvents_OnSearchAddEventHandler OnSearchAdd;

        event DFolderEvents_OnFolderDeleteEventHandler OnFolderDelete;

        event DFolderEvents_OnFolderUpdateEventHandler OnFolderUpdate;

        event DFolderEvents_OnFolderAddEventHandler OnFolderAdd;
    }

    /// <summary>
    /// Interface declaration
    /// </summary>
    [ComImport()]
    [Guid("9705EC9B-BCC3-4A75-9BF0-47FDA4C2B311")]
    [TypeLibType(4160)]
    public partial interface IApplicationEvents_Event
    {
    }

    /// <summary>
    /// Interface declaration
    /// </summary>
    [ComImport()]
    [Guid("5F298D40-9C92-4C02-95EB-67FFC4585437")]
    [TypeLibType(4160)]
    public partial interface ISearchEngineEvents_Event
    {
    }

    /// <summary>
    /// CoClass: CategoryCollection, Default Interface: CategoryCollection
    /// </summary>
    [ComImport()]
    [Guid("5262A514-9EEE-4864-90A4-87662E71D815")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(2)]
    public class CategoryCollectionClass : ICategoryCollection, BrasaTor.CategoryCollection, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM enumerator slot (DISPID_NEWENUM), and the custom marshaler
        /// wraps the returned IEnumVARIANT as an IEnumerator, so a foreach over the collection
        /// works. TypeLibFunc 64 hides this member from type browsers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [TypeLibFunc(64)]
        extern public virtual System.Collections.IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Interface declaration
    /// </summary>
    [ComImport()]
    [Guid("8EB69EC9-6520-44D9-B3CE-7182BE45931A")]
    [TypeLibType(4160)]
    public partial interface DSearchEngineEvents_Event
    {
    }

    /// <summary>
    /// Receives DSearchEngineEvents callbacks from the connection point and forwards each one to
    /// the managed delegate stored in its field. ClassInterfaceType.None exposes only the event
    /// interface to COM.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DSearchEngineEvents_SinkHelper : DSearchEngineEvents
    {
        /// <summary>
        /// Handler for event DSearchEngineEvents_OnSearchEngineProgressChange
        /// </summary>
        public DSearchEngineEvents_OnSearchEngineProgressChangeEventHandler m_OnSearchEngineProgressChangeDelegate;

        /// <summary>
        /// Event DSearchEngineEvents_OnSearchEngineProgressChange, sink helper
        /// </summary>
        public void OnSearchEngineProgressChange(string StatusMsg, int ProgressPercent)
        {
            // Copy the delegate field to a local before the null test if handlers can be removed
            // on another thread; as written, the field is read twice and could turn null between
            // the test and the call.
            if (m_OnSearchEngineProgressChangeDelegate != null) m_OnSearchEngineProgressChangeDelegate(StatusMsg, ProgressPercent);
        }

        /// <summary>
        /// Connection point cookie
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Constructor
        /// </summary>
        internal DSearchEngineEvents_SinkHelper()
        {
            // Zero marks a sink that is not advised; the cookie returned by the connection point
            // is stored here and must be passed back when unadvising.
            m_dwCookie = 0;
            m_OnSearchEngineProgressChangeDelegate = null;
        }
    }

    /// <summary>
    /// One sink carries all six DFolderEvents callbacks. Each callback is forwarded only when its
    /// own delegate field is set, so an event with no handler is dropped without error.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DFolderEvents_SinkHelper : DFolderEvents
    {
        /// <summary>
        /// Handler for event DFolderEvents_OnSearchDelete
        /// </summary>
        public DFolderEvents_OnSearchDeleteEventHandler m_OnSearchDeleteDelegate;

        /// <summary>
        /// Handler for event DFolderEvents_OnSearchUpdate
        /// </summary>
        public DFolderEvents_OnSearchUpdateEventHandler m_OnSearchUpdateDelegate;

        /// <summary>
        /// Handler for event DFolderEvents_OnSearchAdd
        /// </summary>
        public DFolderEvents_OnSearchAddEventHandler m_OnSearchAddDelegate;

        /// <summary>
        /// Handler for event DFolderEvents_OnFolderDelete
        /// </summary>
        public DFolderEvents_OnFolderDeleteEventHandler m_OnFolderDeleteDelegate;

        /// <summary>
        /// Handler for event DFolderEvents_OnFolderUpdate
        /// </summary>
        public DFolderEvents_OnFolderUpdateEventHandler m_OnFolderUpdateDelegate;

        /// <summary>
        /// Handler for event DFolderEvents_OnFolderAdd
        /// </summary>
        public DFolderEvents_OnFolderAddEventHandler m_OnFolderAddDelegate;

        /// <summary>
        /// Event DFolderEvents_OnSearchDelete, sink helper
        /// </summary>
        public void OnSearchDelete(string ID)
        {
            // Each forwarder checks its own delegate for null, so handlers for different folder
            // events can be attached one at a time.
            if (m_OnSearchDeleteDelegate != null) m_OnSearchDeleteDelegate(ID);
        }

        /// <summary>
        /// Event DFolderEvents_OnSearchUpdate, sink helper
        /// </summary>
        public void OnSearchUpdate(string ID, string Location)
        {
            if (m_OnSearchUpdateDelegate != null) m_OnSearchUpdateDelegate(ID, Location);
        }

        /// <summary>
        /// Event DFolderEvents_OnSearchAdd, sink helper
        /// </summary>
        public void OnSearchAdd(string ID, string Location)
        {
            if (m_OnSearchAddDelegate != null) m_OnSearchAddDelegate(ID, Location);
        }

        /// <summary>
        /// Event DFolderEvents_OnFolderDelete, sink helper
        /// </summary>
        public void OnFolderDelete(string ID)
        {
            if (m_OnFolderDeleteDelegate != null) m_OnFolderDeleteDelegate(ID);
        }

        /// <summary>
        /// Event DFolderEvents_OnFolderUpdate, sink helper
        /// </summary>
        public void OnFolderUpdate(string ID, string Location)
        {
            if (m_OnFolderUpdateDelegate != null) m_OnFolderUpdateDelegate(ID, Location);
        }

        /// <summary>
        /// Event DFolderEvents_OnFolderAdd, sink helper
        /// </summary>
        public void OnFolderAdd(string Location)
        {
            if (m_OnFolderAddDelegate != null) m_OnFolderAddDelegate(Location);
        }

        /// <summary>
        /// Connection point cookie
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Constructor
        /// </summary>
        internal DFolderEvents_SinkHelper()
        {
            // A new sink starts unadvised and with no handlers; callbacks that arrive before any
            // delegate is assigned do nothing.
            m_dwCookie = 0;
            m_OnSearchDeleteDelegate = null;
            m_OnSearchUpdateDelegate = null;
            m_OnSearchAddDelegate = null;
            m_OnFolderDeleteDelegate = null;
            m_OnFolderUpdateDelegate = null;
            m_OnFolderAddDelegate = null;
        }
    }
}
#pragma warning restore 1591

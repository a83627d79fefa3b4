/*
 * Three sink classes receive callbacks through the event interfaces they implement and pass each
 * one on to a delegate held in a public field of matching type. Calling code creates a sink and
 * stores the handlers it wants in those fields. The sink then forwards every call with its
 * arguments unchanged. A call whose delegate field is still null is dropped without error. Each
 * sink also carries an integer field that starts at zero and is otherwise neither read nor written
 * by these classes.
 */
using System.Runtime.InteropServices;

namespace BrasaTor {
    /// <summary>
    /// With ClassInterfaceType.None no class interface is generated, so COM clients can reach this
    /// object only through the event interface it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DSearchEvents_SinkHelper : DSearchEvents {
        /// <summary>
        /// The constructor sets this to zero and nothing in this class reads it, so any other value
        /// has to be written by outside code through the public field.
        /// </summary>
        public int m_dwCookie;

        public DSearchEvents_OnResultDeleteEventHandler m_OnResultDeleteDelegate;

        public DSearchEvents_OnResultUpdateEventHandler m_OnResultUpdateDelegate;

        public DSearchEvents_OnResultAddEventHandler m_OnResultAddDelegate;

        /// <summary>
        /// Each handler checks its delegate before invoking it; when no delegate is assigned, the
        /// event is ignored and nothing is thrown.
        /// </summary>
        public void OnResultDelete(string a) {
            if (m_OnResultDeleteDelegate != null) {
                m_OnResultDeleteDelegate(a);
                return;
            }
        }
        /// <summary>
        /// All seven arguments, including the ResultFlagsEnum and bool values, are passed through
        /// in the same order, and the add handler below has the same shape.
        /// </summary>
        public void OnResultUpdate(string a, string b, string c, string d, int e, ResultFlagsEnum f, bool g) {
            if (m_OnResultUpdateDelegate != null) {
                m_OnResultUpdateDelegate(a, b, c, d, e, f, g);
                return;
            }
        }
        public void OnResultAdd(string a, string b, string c, string d, int e, ResultFlagsEnum f, bool g) {
            if (m_OnResultAddDelegate != null) {
                m_OnResultAddDelegate(a, b, c, d, e, f, g);
                return;
            }
        }
        /// <summary>
        /// Being internal, a sink can only be created by code in this assembly; every delegate
        /// starts null, so each event is a no-op until a handler is stored.
        /// </summary>
        internal DSearchEvents_SinkHelper() {
            m_dwCookie = 0;
            m_OnResultDeleteDelegate = null;
            m_OnResultUpdateDelegate = null;
            m_OnResultAddDelegate = null;
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ISearchEngineEvents_SinkHelper : ISearchEngineEvents {
        public int m_dwCookie;

        public ISearchEngineEvents_OnSearchEngineProgressChangeEventHandler m_OnSearchEngineProgressChangeDelegate;

        /// <summary>
        /// Three of these fields use application-event delegate types, so this sink relays
        /// application close, status and progress callbacks alongside the search engine's own
        /// progress event.
        /// </summary>
        public IApplicationEvents_OnApplicationCloseEventHandler_2 m_OnApplicationCloseDelegate;

        public IApplicationEvents_OnApplicationStatusChangeEventHandler_2 m_OnApplicationStatusChangeDelegate;

        public IApplicationEvents_OnApplicationProgressChangeEventHandler_2 m_OnApplicationProgressChangeDelegate;

        public void OnSearchEngineProgressChange(string a, int b) {
            if (m_OnSearchEngineProgressChangeDelegate != null) {
                m_OnSearchEngineProgressChangeDelegate(a, b);
                return;
            }
        }
        public void OnApplicationClose() {
            if (m_OnApplicationCloseDelegate != null) {
                m_OnApplicationCloseDelegate();
                return;
            }
        }
        public void OnApplicationStatusChange(ApplicationStatusEnum a) {
            if (m_OnApplicationStatusChangeDelegate != null) {
                m_OnApplicationStatusChangeDelegate(a);
                return;
            }
        }
        public void OnApplicationProgressChange(int a) {
            if (m_OnApplicationProgressChangeDelegate != null) {
                m_OnApplicationProgressChangeDelegate(a);
                return;
            }
        }
        internal ISearchEngineEvents_SinkHelper() {
            m_dwCookie = 0;
            m_OnSearchEngineProgressChangeDelegate = null;
            m_OnApplicationCloseDelegate = null;
            m_OnApplicationStatusChangeDelegate = null;
            m_OnApplicationProgressChangeDelegate = null;
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IFolderEvents_SinkHelper : IFolderEvents {
        public int m_dwCookie;

        public IFolderEvents_OnSearchDeleteEventHandler m_OnSearchDeleteDelegate;

        public IFolderEvents_OnSearchUpdateEventHandler m_OnSearchUpdateDelegate;

        public IFolderEvents_OnSearchAddEventHandler m_OnSearchAddDelegate;

        public IFolderEvents_OnFolderDeleteEventHandler m_OnFolderDeleteDelegate;

        public IFolderEvents_OnFolderUpdateEventHandler m_OnFolderUpdateDelegate;

        public IFolderEvents_OnFolderAddEventHandler m_OnFolderAddDelegate;

        /// <summary>
        /// Search and folder events each come as delete, update and add: delete passes one string,
        /// update two, and add two for searches but only one for folders.
        /// </summary>
        public void OnSearchDelete(string a) {
            if (m_OnSearchDeleteDelegate != null) {
                m_OnSearchDeleteDelegate(a);
                return;
            }
        }
        public void OnSearchUpdate(string a, string b) {
            if (m_OnSearchUpdateDelegate != null) {
                m_OnSearchUpdateDelegate(a, b);
                return;
            }
        }
        public void OnSearchAdd(string a, string b) {
            if (m_OnSearchAddDelegate != null) {
                m_OnSearchAddDelegate(a, b);
                return;
            }
        }
        public void OnFolderDelete(string a) {
            if (m_OnFolderDeleteDelegate != null) {
                m_OnFolderDeleteDelegate(a);
                return;
            }
        }
        public void OnFolderUpdate(string a, string b) {
            if (m_OnFolderUpdateDelegate != null) {
                m_OnFolderUpdateDelegate(a, b);
                return;
            }
        }
        public void OnFolderAdd(string a) {
            if (m_OnFolderAddDelegate != null) {
                m_OnFolderAddDelegate(a);
                return;
            }
        }
        /// <summary>
        /// As in the other sinks, all six delegates start null, so no event is forwarded until a
        /// handler is stored in the matching field.
        /// </summary>
        internal IFolderEvents_SinkHelper() {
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

/*
 * Exposes a COM query engine's connection-point events as .NET events and declares several of its
 * dual COM interfaces for early-bound calls. Each event provider wraps an object that must
 * implement the connection point container interface. Adding the first handler lazily finds the
 * connection point for the events interface. Every handler then gets its own sink helper, advised
 * with its own cookie. Removing a handler unadvises that helper, and removing the last one
 * releases the connection point so the next add starts over. The column-events sink helper
 * forwards FetchValue callbacks to the stored delegate, passing the value by reference.
 */
namespace CRQUERYENGINE
{
    internal sealed partial class _IQERowsetEvents_EventProvider : _IQERowsetEvents_Event, System.IDisposable
    {
        // Methods
        public _IQERowsetEvents_EventProvider(object objconn)
        {
            // The cast is the only check on objconn. For a COM object it performs a
            // QueryInterface, so an object without the container interface throws
            // InvalidCastException here rather than on the first event subscription.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)objconn;
        }

        /// <summary>
        /// Dispose runs the same cleanup as the finalizer, then stops the garbage collector from
        /// running that finalizer a second time.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            System.GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Init is called lazily from every add accessor, under the provider lock, whenever
        /// m_ConnectionPoint is null. That covers the first subscription and the first subscription
        /// after the last handler was removed.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            System.Guid eventsGuid = new System.Guid("210D3810-32A9-11D4-AAA2-00902741F1FC");
            // Asks the container for the connection point of the outgoing events interface named
            // by the GUID. If this call throws, m_ConnectionPoint stays null, no list is created,
            // and the next add calls Init again.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            // A fresh, empty helper list is created each time the connection point is found, so
            // the list and the connection point are always null or non-null together.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each handler added here gets its own sink helper and its own Advise cookie. Adding the
        /// same delegate twice therefore creates two COM subscriptions, and it must be removed
        /// twice to drop both.
        /// </summary>
        public event CRQUERYENGINE._IQERowsetEvents_ClosedEventHandler Closed
        {
            add
            {
                // The lock serializes add and remove on this provider, so Init, Advise and changes
                // to the helper list never interleave.
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    // The helper is the COM sink. The connection point calls it, and it carries
                    // only this handler, so removal can match it on this delegate field alone.
                    _IQERowsetEvents_SinkHelper helper = new _IQERowsetEvents_SinkHelper();
                    int cookie = 0;
                    // Advise hands the helper to the COM object and returns the cookie needed
                    // later by Unadvise. If Advise throws, the helper is never added to the list,
                    // so the list holds only advised sinks.
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ClosedDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            // Removal scans helpers registered for all events, because every event on this
            // provider shares one list and one connection point.
            remove
            {
                lock (this)
                {
                    // The null check covers removal before any add, or after the last handler was
                    // removed. In that case count is 0 and the loop does nothing.
                    int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IQERowsetEvents_SinkHelper helper = (_IQERowsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                        // Helpers added for other events have a null field for this event and are
                        // skipped. Delegate Equals compares target and method, so an equal
                        // delegate built separately still matches.
                        if (helper.m_ClosedDelegate != null && helper.m_ClosedDelegate.Equals(value))
                        {
                            // Removes the helper before unadvising. The stale count and shifted
                            // indexes do no harm because the loop breaks right after.
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise uses the cookie saved when this helper was advised, so only
                            // this one sink is cut off from the COM object.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count was taken before RemoveAt, so count <= 1 means the removed
                            // helper was the last one. Example: helpers for Closed and
                            // MoveComplete (count 2). Removing the Closed handler keeps the
                            // connection point. Removing the MoveComplete handler then sees count
                            // 1 and releases it.
                            if (count <= 1)
                            {
                                // ReleaseComObject drops the runtime wrapper's reference to the
                                // connection point. The field is nulled next so no later call can
                                // go through the released wrapper, and the next add re-runs Init.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Only the first matching helper is removed per call, which matches
                            // the one-helper-per-add rule above.
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same subscribe and unsubscribe scheme as Closed, with the handler kept in
        /// m_MoveCompleteDelegate and sharing the same connection point and helper list.
        /// </summary>
        public event CRQUERYENGINE._IQERowsetEvents_MoveCompleteEventHandler MoveComplete
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _IQERowsetEvents_SinkHelper helper = new _IQERowsetEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_MoveCompleteDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IQERowsetEvents_SinkHelper helper = (_IQERowsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if (helper.m_MoveCompleteDelegate != null && helper.m_MoveCompleteDelegate.Equals(value))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme as Closed, with the handler kept in m_OpenCompleteDelegate.
        /// </summary>
        public event CRQUERYENGINE._IQERowsetEvents_OpenCompleteEventHandler OpenComplete
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _IQERowsetEvents_SinkHelper helper = new _IQERowsetEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_OpenCompleteDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IQERowsetEvents_SinkHelper helper = (_IQERowsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if (helper.m_OpenCompleteDelegate != null && helper.m_OpenCompleteDelegate.Equals(value))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme as Closed, with the handler kept in m_OpenProgressDelegate.
        /// </summary>
        public event CRQUERYENGINE._IQERowsetEvents_OpenProgressEventHandler OpenProgress
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _IQERowsetEvents_SinkHelper helper = new _IQERowsetEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_OpenProgressDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IQERowsetEvents_SinkHelper helper = (_IQERowsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if (helper.m_OpenProgressDelegate != null && helper.m_OpenProgressDelegate.Equals(value))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme as Closed, with the handler kept in m_WillCloseDelegate.
        /// </summary>
        public event CRQUERYENGINE._IQERowsetEvents_WillCloseEventHandler WillClose
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _IQERowsetEvents_SinkHelper helper = new _IQERowsetEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_WillCloseDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IQERowsetEvents_SinkHelper helper = (_IQERowsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if (helper.m_WillCloseDelegate != null && helper.m_WillCloseDelegate.Equals(value))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme as Closed, with the handler kept in m_WillMoveDelegate.
        /// </summary>
        public event CRQUERYENGINE._IQERowsetEvents_WillMoveEventHandler WillMove
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _IQERowsetEvents_SinkHelper helper = new _IQERowsetEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_WillMoveDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IQERowsetEvents_SinkHelper helper = (_IQERowsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if (helper.m_WillMoveDelegate != null && helper.m_WillMoveDelegate.Equals(value))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme as Closed, with the handler kept in m_WillOpenDelegate.
        /// </summary>
        public event CRQUERYENGINE._IQERowsetEvents_WillOpenEventHandler WillOpen
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    _IQERowsetEvents_SinkHelper helper = new _IQERowsetEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_WillOpenDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IQERowsetEvents_SinkHelper helper = (_IQERowsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if (helper.m_WillOpenDelegate != null && helper.m_WillOpenDelegate.Equals(value))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        // Instance Fields
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add and again after the last remove. The add accessors use a null
        /// here as the signal to run Init, and the helper list above is created and cleared
        /// alongside it.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Set once in the constructor and never cleared. Every Init call looks up the connection
        /// point through it.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
    }

    /// <summary>
    /// ClassInterfaceType.None stops the runtime from generating a class interface, so COM sees the
    /// helper only through the events interface it implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IQERowsetColumnEvents_SinkHelper : _IQERowsetColumnEvents
    {
        // Constructors
        internal _IQERowsetColumnEvents_SinkHelper()
        {
            // A new helper has no cookie and no handler until the provider's add accessor advises
            // it and fills both in.
            m_dwCookie = 0;
            m_FetchValueDelegate = null;
        }

        // Methods
        public void FetchValue(CRQUERYENGINE.IQEField pField, ref object fieldValue)
        {
            // With no handler set, the callback returns without touching fieldValue, so the COM
            // caller gets back the value it passed in.
            if (m_FetchValueDelegate != null)
            {
                // fieldValue is passed by reference, so whatever the handler assigns is what the
                // COM object receives when the callback returns.
                m_FetchValueDelegate(pField, ref fieldValue);
            }
        }

        // Instance Fields
        public CRQUERYENGINE._IQERowsetColumnEvents_FetchValueEventHandler m_FetchValueDelegate;
        /// <summary>
        /// Holds the cookie from Advise. The provider passes it to Unadvise when this helper's
        /// handler is removed.
        /// </summary>
        public int m_dwCookie;

    }

    internal sealed partial class _IQERowsetColumnEvents_EventProvider : _IQERowsetColumnEvents_Event, System.IDisposable
    {
        // Methods
        public _IQERowsetColumnEvents_EventProvider(object objconn)
        {
            // As in the rowset provider, an object lacking the container interface fails here with
            // InvalidCastException.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)objconn;
        }

        /// <summary>
        /// Runs the finalizer's cleanup now and suppresses the later finalizer run.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            System.GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Same lazy lookup as the rowset provider, but for the column events interface, so this
        /// provider keeps its own connection point and helper list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            System.Guid eventsGuid = new System.Guid("210D3815-32A9-11D4-AAA2-00902741F1FC");
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// FetchValue is the only event here, so every helper in this provider's list carries a
        /// FetchValue handler. Each add advises a separate sink.
        /// </summary>
        public event CRQUERYENGINE._IQERowsetColumnEvents_FetchValueEventHandler FetchValue
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                    {
                        Init();
                    }
                    // One helper per added handler; its cookie is what ties Unadvise back to this
                    // subscription.
                    _IQERowsetColumnEvents_SinkHelper helper = new _IQERowsetColumnEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_FetchValueDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    // A null list means nothing is subscribed, and count 0 skips the loop.
                    int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IQERowsetColumnEvents_SinkHelper helper = (_IQERowsetColumnEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if (helper.m_FetchValueDelegate != null && helper.m_FetchValueDelegate.Equals(value))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count was read before removal, so a value of 1 means the last
                            // handler just left. The connection point is then released and nulled,
                            // and the next add re-runs Init.
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        // Instance Fields
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null between the last remove and the next add, and doubles as the flag that triggers
        /// Init.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

    }

    /// <summary>
    /// ComImport means the runtime supplies the implementation by calling the COM object.
    /// Declaration order sets the vtable slots, and the dispatch ids must match the type library,
    /// so reordering or renumbering members calls a different COM method.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("B7E86067-329E-11D4-AAA2-00902741F1FC")]
    public interface IQEConnection : IQEBase
    {
        // Methods
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void Open([System.Runtime.InteropServices.In()]CRQUERYENGINE.QEOpenConnectionOptionEnum connectOptions = CRQUERYENGINE.QEOpenConnectionOptionEnum.QEOpenConnection_Default);
        /// <summary>
        /// Close and Cancel take no arguments; any failure the COM object reports comes back as an
        /// exception rather than a return value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        void Close();
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        void Cancel();
        /// <summary>
        /// Both results are returned through out parameters, one for each kind of availability the
        /// name lists.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        void CheckDataSourceAvailability(out CRQUERYENGINE.QEDataSourceAvailabilityEnum pDllAvailable, out CRQUERYENGINE.QEDataSourceAvailabilityEnum pServerAvailable);
        /// <summary>
        /// Both strings are marshalled as BSTRs. Omitted trailing arguments default to an unknown
        /// value type and zero size, attributes and precision.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        CRQUERYENGINE.QEExpressionField CreateExpressionField([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In()]string exprText, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In()]string fieldName, [System.Runtime.InteropServices.In()]CRQUERYENGINE.QEValueTypeEnum DataType = CRQUERYENGINE.QEValueTypeEnum.QEUnknownValue, [System.Runtime.InteropServices.In()]int FieldSize = 0, [System.Runtime.InteropServices.In()]int fieldAttributes = 0, [System.Runtime.InteropServices.In()]int fieldPrecision = 0);
        /// <summary>
        /// Both table arguments are VARIANTs marked optional, so callers may leave either out.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        CRQUERYENGINE.QEForeignKeyInfoItems GetForeignKeyInfo([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.In()]object pkTable, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.In()]object fkTable);
        /// <summary>
        /// rowsetInfo and parameterValueInfo travel as VARIANTs. The option argument defaults to
        /// QEOpenRowset_Default through DefaultParameterValue, and the returned rowset comes back
        /// as an interface pointer.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        CRQUERYENGINE.QERowset OpenRowset([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.In()]object rowsetInfo, [System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.DefaultParameterValue(CRQUERYENGINE.QEOpenRowsetOptionEnum.QEOpenRowset_Default), System.Runtime.InteropServices.In()]CRQUERYENGINE.QEOpenRowsetOptionEnum openRowsetOptions, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.In()]object parameterValueInfo);
        /// <summary>
        /// FHidden only hides the member from type browsers; it can still be called. The handle
        /// travels as a VARIANT and the properties as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        CRQUERYENGINE.QEProperties HandleDbLogonUIRequest([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.In()]object requestHandleID, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In()]string context, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface), System.Runtime.InteropServices.In()]CRQUERYENGINE.QEProperties pLogonUIProps);
        /// <summary>
        /// Reports what changed through two out values rather than a return value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        void Resync(out CRQUERYENGINE.QEChangeTypeEnum pConnectionChanges, out CRQUERYENGINE.QEChangeTypeEnum pPropertyChanges);
        /// <summary>
        /// Builds a table object from four BSTR strings, a table type and a linkable flag, and
        /// returns it as an interface pointer.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        CRQUERYENGINE.QETable MakeTable([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In()]string pName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In()]string pDesc, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In()]string pQualifiedName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In()]string pAlias, [System.Runtime.InteropServices.In()]CRQUERYENGINE.QETableTypeEnum tableType, [System.Runtime.InteropServices.In()]bool IsLinkable);
        /// <summary>
        /// When matchOptions is omitted, the C# default supplies QEMatchConnection_Default. The
        /// other connection is passed as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        bool MatchesConnection([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface), System.Runtime.InteropServices.In()]CRQUERYENGINE.QEConnection pOtherConnection, [System.Runtime.InteropServices.In()]CRQUERYENGINE.QEMatchConnectionOptionEnum matchOptions = CRQUERYENGINE.QEMatchConnectionOptionEnum.QEMatchConnection_Default);
    }

    /// <summary>
    /// Dual collection interface. Its GetEnumerator redeclares the IEnumerable member with a COM
    /// dispatch id so foreach over the collection goes through the COM object.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B7E86065-329E-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IQEConnections : IQEBase, System.Collections.IEnumerable
    {
        // Methods
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshal"+
            "ers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// Takes a connection as an interface pointer and returns a rowset built from it.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface), System.Runtime.InteropServices.In()]CRQUERYENGINE.QEConnection pConnection);
    }

    /// <summary>
    /// Same enumerable pattern as IQEConnections: the redeclared GetEnumerator carries dispatch id
    /// -4 and the enumerator marshaler.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("210D37F3-32A9-11D4-AAA2-00902741F1FC")]
    public interface IQEExplorerNodes : IQEBase, System.Collections.IEnumerable
    {
        // Methods
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshal"+
            "ers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        new System.Collections.IEnumerator GetEnumerator();
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface), System.Runtime.InteropServices.In()]CRQUERYENGINE.QEConnection pConnection);
    }

    /// <summary>
    /// Declares only FindNode; the members of IQEBase come from that interface's own declaration.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("B7E8607A-329E-11D4-AAA2-00902741F1FC")]
    public interface IQEExplorer : IQEBase
    {
        // Methods
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        CRQUERYENGINE.QEExplorerNode FindNode([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.In()]object dbObject);
    }

    /// <summary>
    /// Declares only RefreshChildNodes on top of IQEBase.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B7E8607C-329E-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IQEExplorerNode : IQEBase
    {
        // Methods
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void RefreshChildNodes();
    }

    /// <summary>
    /// Extends IQEField. Its one member uses dispatch id 101, so declaration order and that id must
    /// stay in line with the type library.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("882CF9C1-429B-11D4-BF2A-00609708411E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IQEDatabaseField : IQEField
    {
        // Methods
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        CRQUERYENGINE.QEChangeTypeEnum Update([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface), System.Runtime.InteropServices.In()]CRQUERYENGINE.QEDatabaseField pField);
    }

    /// <summary>
    /// Error collection with the same enumerator declaration as the other collections, so foreach
    /// yields the items the COM enumerator returns.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("210D3820-32A9-11D4-AAA2-00902741F1FC")]
    public interface IQEErrors : IQEBase, System.Collections.IEnumerable
    {
        // Methods
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshal"+
            "ers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// Same signature and dispatch id as the BuildSchemaRowset members of the other collection
        /// interfaces.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface), System.Runtime.InteropServices.In()]CRQUERYENGINE.QEConnection pConnection);
    }
}

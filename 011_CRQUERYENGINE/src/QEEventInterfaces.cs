namespace CRQUERYENGINE
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(_IQETableEvents), typeof(_IQETableEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IQETableEvents_Event
    {
        event _IQETableEvents_FieldChangedEventHandler FieldChanged;

        event _IQETableEvents_IndexChangedEventHandler IndexChanged;

        event _IQETableEvents_ParameterChangedEventHandler ParameterChanged;

        event _IQETableEvents_TableChangedEventHandler TableChanged;
    }

    [ComEventInterface(typeof(_IQERowsetEvents), typeof(_IQERowsetEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IQERowsetEvents_Event
    {
        event _IQERowsetEvents_ClosedEventHandler Closed;

        event _IQERowsetEvents_OpenCompleteEventHandler OpenComplete;

        event _IQERowsetEvents_OpenProgressEventHandler OpenProgress;

        event _IQERowsetEvents_WillCloseEventHandler WillClose;

        event _IQERowsetEvents_WillOpenEventHandler WillOpen;

        event _IQERowsetEvents_MoveCompleteEventHandler MoveComplete;

        event _IQERowsetEvents_WillMoveEventHandler WillMove;
    }

    [ComEventInterface(typeof(_IQERowsetColumnEvents), typeof(_IQERowsetColumnEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IQERowsetColumnEvents_Event
    {
        event _IQERowsetColumnEvents_FetchValueEventHandler FetchValue;
    }

    [ComEventInterface(typeof(_IQEConnectionEvents), typeof(_IQEConnectionEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IQEConnectionEvents_Event
    {
        event _IQEConnectionEvents_WillDisconnectEventHandler WillDisconnect;

        event _IQEConnectionEvents_DisconnectedEventHandler Disconnected;

        event _IQEConnectionEvents_ConnectCompleteEventHandler ConnectComplete;

        event _IQEConnectionEvents_WillConnectEventHandler WillConnect;
    }

    internal sealed partial class _IQETableEvents_EventProvider
    {
        event _IQETableEvents_FieldChangedEventHandler _IQETableEvents_Event.FieldChanged
        {
            add { this.add_FieldChanged(value); }
            remove { this.remove_FieldChanged(value); }
        }

        event _IQETableEvents_IndexChangedEventHandler _IQETableEvents_Event.IndexChanged
        {
            add { this.add_IndexChanged(value); }
            remove { this.remove_IndexChanged(value); }
        }

        event _IQETableEvents_ParameterChangedEventHandler _IQETableEvents_Event.ParameterChanged
        {
            add { this.add_ParameterChanged(value); }
            remove { this.remove_ParameterChanged(value); }
        }

        event _IQETableEvents_TableChangedEventHandler _IQETableEvents_Event.TableChanged
        {
            add { this.add_TableChanged(value); }
            remove { this.remove_TableChanged(value); }
        }
    }

    internal sealed partial class _IQEConnectionEvents_EventProvider
    {
        event _IQEConnectionEvents_WillDisconnectEventHandler _IQEConnectionEvents_Event.WillDisconnect
        {
            add { this.add_WillDisconnect(value); }
            remove { this.remove_WillDisconnect(value); }
        }

        event _IQEConnectionEvents_DisconnectedEventHandler _IQEConnectionEvents_Event.Disconnected
        {
            add { this.add_Disconnected(value); }
            remove { this.remove_Disconnected(value); }
        }

        event _IQEConnectionEvents_ConnectCompleteEventHandler _IQEConnectionEvents_Event.ConnectComplete
        {
            add { this.add_ConnectComplete(value); }
            remove { this.remove_ConnectComplete(value); }
        }

        event _IQEConnectionEvents_WillConnectEventHandler _IQEConnectionEvents_Event.WillConnect
        {
            add { this.add_WillConnect(value); }
            remove { this.remove_WillConnect(value); }
        }
    }

    internal sealed partial class _IQERowsetEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IQERowsetEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    internal sealed partial class _IQERowsetColumnEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IQERowsetColumnEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
    public partial class QEConnectionClass
    {
        public virtual extern event _IQEConnectionEvents_WillDisconnectEventHandler WillDisconnect;
        public virtual extern event _IQEConnectionEvents_DisconnectedEventHandler Disconnected;
        public virtual extern event _IQEConnectionEvents_ConnectCompleteEventHandler ConnectComplete;
        public virtual extern event _IQEConnectionEvents_WillConnectEventHandler WillConnect;
    }

    public partial class QERowsetClass
    {
        public virtual extern event _IQERowsetEvents_ClosedEventHandler Closed;
        public virtual extern event _IQERowsetEvents_OpenCompleteEventHandler OpenComplete;
        public virtual extern event _IQERowsetEvents_OpenProgressEventHandler OpenProgress;
        public virtual extern event _IQERowsetEvents_WillCloseEventHandler WillClose;
        public virtual extern event _IQERowsetEvents_WillOpenEventHandler WillOpen;
        public virtual extern event _IQERowsetEvents_MoveCompleteEventHandler MoveComplete;
        public virtual extern event _IQERowsetEvents_WillMoveEventHandler WillMove;
    }

    public partial class QETableClass
    {
        public virtual extern event _IQETableEvents_FieldChangedEventHandler FieldChanged;
        public virtual extern event _IQETableEvents_IndexChangedEventHandler IndexChanged;
        public virtual extern event _IQETableEvents_ParameterChangedEventHandler ParameterChanged;
        public virtual extern event _IQETableEvents_TableChangedEventHandler TableChanged;
    }
}

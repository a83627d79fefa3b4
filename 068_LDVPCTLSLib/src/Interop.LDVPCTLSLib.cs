/*
 * Event-sink objects that receive calls through the event interfaces they implement and relay them
 * to .NET delegates. Each class carries a public integer cookie that starts at zero. The classes
 * with delegate fields forward every interface method to the matching delegate when one is
 * assigned, and otherwise return without doing anything. Handlers must be assigned before the
 * calls they should see arrive, because nothing here stores calls that went unhandled.
 */
namespace LDVPCTLSLib {
    using System.Runtime.InteropServices;
    
    
    
    /// <summary>
    /// With ClassInterfaceType.None, COM callers get no generated class interface and reach the
    /// object only through the interfaces it implements; this class declares no handler methods of
    /// its own.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _DLDVPActionsEvents_SinkHelper : _DLDVPActionsEvents {

        /// <summary>
        /// Public so code outside the class can store and read it; it stays zero until something
        /// assigns it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Internal, so only code in this assembly can construct the sink; zeroing the cookie
        /// restates the field default.
        /// </summary>
        internal _DLDVPActionsEvents_SinkHelper() {

            this.m_dwCookie = 0;
        }
    }

    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _DLDVPVirusDetailsEvents_SinkHelper : _DLDVPVirusDetailsEvents {

        /// <summary>
        /// Each handler field holds one delegate reference, though a combined multicast delegate
        /// runs all of its targets in order; a null field makes the matching method a no-op.
        /// </summary>
        public _DLDVPVirusDetailsEvents_NextEventHandler m_NextDelegate;

        public _DLDVPVirusDetailsEvents_PreviousEventHandler m_PreviousDelegate;

        public _DLDVPVirusDetailsEvents_DialogClosedEventHandler m_DialogClosedDelegate;

        public int m_dwCookie;

        /// <summary>
        /// The null check lets an unhandled event return quietly instead of throwing
        /// NullReferenceException; an exception thrown by the handler still propagates back to the
        /// caller.
        /// </summary>
        public void Next() {
            if ((this.m_NextDelegate != null)) {
                this.m_NextDelegate();
                return;
            }
            return;
        }

        public void Previous() {
            if ((this.m_PreviousDelegate != null)) {
                this.m_PreviousDelegate();
                return;
            }
            return;
        }

        public void DialogClosed() {
            if ((this.m_DialogClosedDelegate != null)) {
                this.m_DialogClosedDelegate();
                return;
            }
            return;
        }

        /// <summary>
        /// Nulling the delegates restates their defaults, leaving every event unhandled until a
        /// handler is assigned.
        /// </summary>
        internal _DLDVPVirusDetailsEvents_SinkHelper() {

            this.m_dwCookie = 0;
            this.m_NextDelegate = null;

            this.m_PreviousDelegate = null;

            this.m_DialogClosedDelegate = null;
        }
    }

    /// <summary>
    /// Like the other sinks without handler fields, its only state is m_dwCookie.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _DLDVPEditEvents_SinkHelper : _DLDVPEditEvents {

        public int m_dwCookie;

        internal _DLDVPEditEvents_SinkHelper() {

            this.m_dwCookie = 0;
        }
    }

    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _DLDVPUpdateSetupEvents_SinkHelper : _DLDVPUpdateSetupEvents {

        public int m_dwCookie;

        internal _DLDVPUpdateSetupEvents_SinkHelper() {

            this.m_dwCookie = 0;
        }
    }

    /// <summary>
    /// Ten interface methods forward one-to-one to ten delegate fields; ActionRequested,
    /// ShowDetails, SelectionChanged and DestroyingItem pass their arguments through unchanged, and
    /// the rest take none.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _DLDVPResultsEvents_SinkHelper : _DLDVPResultsEvents {

        public _DLDVPResultsEvents_StoptheScanEventHandler m_StoptheScanDelegate;

        public _DLDVPResultsEvents_PausetheScanEventHandler m_PausetheScanDelegate;

        public _DLDVPResultsEvents_StarttheScanEventHandler m_StarttheScanDelegate;

        public _DLDVPResultsEvents_AddToQuarantineEventHandler m_AddToQuarantineDelegate;

        public _DLDVPResultsEvents_ScanDeliverEventHandler m_ScanDeliverDelegate;

        public _DLDVPResultsEvents_FilterEventsEventHandler m_FilterEventsDelegate;

        public _DLDVPResultsEvents_ActionRequestedEventHandler m_ActionRequestedDelegate;

        public _DLDVPResultsEvents_ShowDetailsEventHandler m_ShowDetailsDelegate;

        public _DLDVPResultsEvents_SelectionChangedEventHandler m_SelectionChangedDelegate;

        public _DLDVPResultsEvents_DestroyingItemEventHandler m_DestroyingItemDelegate;

        public int m_dwCookie;

        public void StoptheScan() {
            if ((this.m_StoptheScanDelegate != null)) {
                this.m_StoptheScanDelegate();
                return;
            }
            return;
        }

        public void PausetheScan() {
            if ((this.m_PausetheScanDelegate != null)) {
                this.m_PausetheScanDelegate();
                return;
            }
            return;
        }

        public void StarttheScan() {
            if ((this.m_StarttheScanDelegate != null)) {
                this.m_StarttheScanDelegate();
                return;
            }
            return;
        }

        public void AddToQuarantine() {
            if ((this.m_AddToQuarantineDelegate != null)) {
                this.m_AddToQuarantineDelegate();
                return;
            }
            return;
        }

        public void ScanDeliver() {
            if ((this.m_ScanDeliverDelegate != null)) {
                this.m_ScanDeliverDelegate();
                return;
            }
            return;
        }

        public void FilterEvents() {
            if ((this.m_FilterEventsDelegate != null)) {
                this.m_FilterEventsDelegate();
                return;
            }
            return;
        }

        public void ActionRequested(int a) {
            if ((this.m_ActionRequestedDelegate != null)) {
                this.m_ActionRequestedDelegate(a);
                return;
            }
            return;
        }

        /// <summary>
        /// Arguments reach the handler in the same order; for example, ShowDetails(3, "x", true, 0)
        /// invokes m_ShowDetailsDelegate(3, "x", true, 0), and with no handler they are discarded.
        /// </summary>
        public void ShowDetails(int a, string b, bool c, int d) {
            if ((this.m_ShowDetailsDelegate != null)) {
                this.m_ShowDetailsDelegate(a, b, c, d);
                return;
            }
            return;
        }

        public void SelectionChanged(bool a) {
            if ((this.m_SelectionChangedDelegate != null)) {
                this.m_SelectionChangedDelegate(a);
                return;
            }
            return;
        }

        public void DestroyingItem(int a) {
            if ((this.m_DestroyingItemDelegate != null)) {
                this.m_DestroyingItemDelegate(a);
                return;
            }
            return;
        }

        /// <summary>
        /// Clears the cookie and all ten handlers, so a new sink ignores every event until its
        /// fields are assigned.
        /// </summary>
        internal _DLDVPResultsEvents_SinkHelper() {

            this.m_dwCookie = 0;
            this.m_StoptheScanDelegate = null;

            this.m_PausetheScanDelegate = null;

            this.m_StarttheScanDelegate = null;

            this.m_AddToQuarantineDelegate = null;

            this.m_ScanDeliverDelegate = null;

            this.m_FilterEventsDelegate = null;

            this.m_ActionRequestedDelegate = null;

            this.m_ShowDetailsDelegate = null;

            this.m_SelectionChangedDelegate = null;

            this.m_DestroyingItemDelegate = null;
        }
    }
}

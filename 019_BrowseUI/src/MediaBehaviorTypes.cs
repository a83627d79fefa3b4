/*
 * Declares the COM interop types for a media behavior object and connects its two outgoing
 * interfaces to .NET delegates. MediaBehaviorClass is the creatable class, and its
 * ComSourceInterfaces attribute names _mbEvents and IMediaHost as the interfaces it calls back on.
 * For each of those two interfaces, an EventProvider finds the matching connection point on the
 * source object. Each handler added creates a new SinkHelper, which is advised on that connection
 * point and passes the one callback it holds on to the handler. Removing the last remaining sink
 * unadvises it, releases the connection point and resets the provider, so the next add looks the
 * connection point up again.
 */
namespace BrowseUI {
    /// <summary>
    /// Receives _mbEvents callbacks from the COM source and passes each one to a delegate. The
    /// provider makes one instance per subscription and sets only one of the four delegate fields,
    /// so the other three callbacks hit a null check and do nothing. ClassInterfaceType.None means
    /// COM sees only the implemented _mbEvents interface, with no extra class interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _mbEvents_SinkHelper : _mbEvents {
        /// <summary>
        /// Each of these four fields is public so the provider can assign the handler after Advise
        /// and can compare it with Equals when a handler is removed.
        /// </summary>
        public _mbEvents_OnHideEventHandler m_OnHideDelegate;
        public _mbEvents_OnShowEventHandler m_OnShowDelegate;
        public _mbEvents_OnPlayStateChangeEventHandler m_OnPlayStateChangeDelegate;
        public _mbEvents_OnOpenStateChangeEventHandler m_OnOpenStateChangeDelegate;
        /// <summary>
        /// Holds the cookie that Advise returned for this sink. Unadvise needs this same value to
        /// detach exactly this sink and leave the others connected.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// The COM source calls this through DispId 4004 of _mbEvents. If the handler field is
        /// null, the call is a silent no-op, which is how sinks made for other events ignore it.
        /// </summary>
        public void OnHide() {
            if (m_OnHideDelegate != null) {
                m_OnHideDelegate.Invoke();
            }
        }
        /// <summary>
        /// The null check matters because the source calls every advised sink, including the ones
        /// that only hold an OnHide, play-state or open-state handler.
        /// </summary>
        public void OnShow() {
            if (m_OnShowDelegate != null) {
                m_OnShowDelegate.Invoke();
            }
        }
        /// <summary>
        /// Passes a play-state change on to the stored handler. The sink only forwards the
        /// notification and passes no arguments, because the interface method has none.
        /// </summary>
        public void OnPlayStateChange() {
            if (m_OnPlayStateChangeDelegate != null) {
                m_OnPlayStateChangeDelegate.Invoke();
            }
        }
        /// <summary>
        /// The open-state notification is forwarded in the same way. An exception thrown by the
        /// handler goes back to the COM caller through the interop layer, because no catch is
        /// present.
        /// </summary>
        public void OnOpenStateChange() {
            if (m_OnOpenStateChangeDelegate != null) {
                m_OnOpenStateChangeDelegate.Invoke();
            }
        }
        /// <summary>
        /// The constructor is internal, so only code inside this assembly can create sinks, which
        /// in practice means the event provider. Zeroing the cookie and the delegates repeats the
        /// runtime defaults but makes the starting state explicit.
        /// </summary>
        internal _mbEvents_SinkHelper() {
            m_dwCookie = 0;
            m_OnHideDelegate = null;
            m_OnShowDelegate = null;
            m_OnPlayStateChangeDelegate = null;
            m_OnOpenStateChangeDelegate = null;
        }
    }
    internal sealed partial class _mbEvents_EventProvider : _mbEvents_Event, System.IDisposable {
        /// <summary>
        /// The container comes from the event source given to the constructor. It is the only state
        /// set before the first handler is added, and Init looks up the connection point from it
        /// when needed.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds every advised sink for all four events together. It is null until the first add
        /// and is set back to null when the last sink is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// A null connection point is the provider's signal that it is not connected. Each add
        /// method checks it and calls Init, and removing the last sink resets it to null.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Looks up the connection point for the IID that the _mbEvents interface also declares in
        /// its Guid attribute, and starts an empty sink list. Callers hold the lock, and they call
        /// Init only while m_ConnectionPoint is null. If FindConnectionPoint throws, both fields
        /// keep their old values.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            System.Guid eventsIid = new System.Guid("BB24BBEF-1EEC-422B-A397-EDBC31FB3A56");
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsIid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Subscribes one OnHide handler. Each call advises a new sink, even for a handler that is
        /// already subscribed, so adding the same handler twice makes it run twice per event and
        /// takes two removes to undo.
        /// </summary>
        public void add_OnHide(_mbEvents_OnHideEventHandler handler) {
            // Locking on the provider instance serializes every add and remove. The lazy Init, the
            // list and the teardown in the remove methods therefore never run at the same time.
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                _mbEvents_SinkHelper sinkHelper = new _mbEvents_SinkHelper();
                int cookie = 0;
                // Advise is called before the delegate is stored. An event that arrives in between
                // finds a null field and is dropped. If Advise throws, the sink is never added to
                // the list.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnHideDelegate = handler;
                // The sink is listed only after it has been advised with a valid cookie, so every
                // entry in the list can later be passed to Unadvise.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        /// <summary>
        /// Removes the first sink whose OnHide delegate equals the handler. Delegate Equals
        /// compares the target and the method, so a different delegate instance wrapping the same
        /// method on the same object still matches. A handler that was never added matches nothing,
        /// and nothing changes.
        /// </summary>
        public void remove_OnHide(_mbEvents_OnHideEventHandler handler) {
            lock (this) {
                // Count is taken before RemoveAt and is the number of sinks for all four events
                // together. If the list is null because nothing is subscribed, count is 0 and the
                // loop does not run.
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    _mbEvents_SinkHelper sinkHelper = (_mbEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_OnHideDelegate != null && sinkHelper.m_OnHideDelegate.Equals(handler)) {
                        // Removing while iterating is safe here only because the loop breaks right
                        // after, so the shifted indexes are never read.
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // When count was 1, the list held only this sink, so the provider
                        // disconnects fully. With an OnHide sink and an OnShow sink, count is 2,
                        // so removing the OnHide one keeps the connection point for the OnShow
                        // sink.
                        if (count <= 1) {
                            // Releasing the runtime wrapper lets the COM connection point go right
                            // away, instead of waiting for the garbage collector. Nulling the
                            // fields afterwards makes the next add call Init again.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Works like add_OnHide but stores the handler in the OnShow field. The sink joins the
        /// same shared list, so it counts toward the single-sink teardown in every remove method.
        /// </summary>
        public void add_OnShow(_mbEvents_OnShowEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                _mbEvents_SinkHelper sinkHelper = new _mbEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnShowDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        /// <summary>
        /// Searches the shared list for a sink whose OnShow delegate matches. Sinks holding other
        /// events fail the null check on this field and are skipped.
        /// </summary>
        public void remove_OnShow(_mbEvents_OnShowEventHandler handler) {
            lock (this) {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    _mbEvents_SinkHelper sinkHelper = (_mbEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_OnShowDelegate != null && sinkHelper.m_OnShowDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Count includes sinks for all four events, so this removal releases the
                        // connection point only if the OnShow sink was the last subscription of
                        // any kind.
                        if (count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a play-state handler with its own sink and cookie. The connection point is
        /// created on first use and shared with the other three events.
        /// </summary>
        public void add_OnPlayStateChange(_mbEvents_OnPlayStateChangeEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                _mbEvents_SinkHelper sinkHelper = new _mbEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnPlayStateChangeDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        /// <summary>
        /// Unadvises and drops only the first play-state sink that matches. Any other copies of the
        /// same handler stay subscribed.
        /// </summary>
        public void remove_OnPlayStateChange(_mbEvents_OnPlayStateChangeEventHandler handler) {
            lock (this) {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    _mbEvents_SinkHelper sinkHelper = (_mbEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_OnPlayStateChangeDelegate != null && sinkHelper.m_OnPlayStateChangeDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // If this was the last sink, the count of 1 leads to a full teardown, so a
                        // later add must find the connection point again through Init.
                        if (count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes an open-state handler. As in the other add methods, the handler is stored
        /// after Advise, so a callback that arrives in between is ignored.
        /// </summary>
        public void add_OnOpenStateChange(_mbEvents_OnOpenStateChangeEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                _mbEvents_SinkHelper sinkHelper = new _mbEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnOpenStateChangeDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        /// <summary>
        /// Works like the other remove methods but matches the open-state delegate field. With no
        /// subscriptions it returns without touching the connection point.
        /// </summary>
        public void remove_OnOpenStateChange(_mbEvents_OnOpenStateChangeEventHandler handler) {
            lock (this) {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    _mbEvents_SinkHelper sinkHelper = (_mbEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_OnOpenStateChangeDelegate != null && sinkHelper.m_OnOpenStateChangeDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// The cast makes the source's connection point container available. The provider does not
        /// connect to anything until the first handler is added.
        /// </summary>
        public _mbEvents_EventProvider(object eventSource) {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)eventSource;
        }
        /// <summary>
        /// Runs the finalization logic directly. SuppressFinalize then stops the garbage collector
        /// from running it a second time for this instance.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    /// <summary>
    /// Receives IMediaHost callbacks and passes each one to the single delegate set for its
    /// subscription. Unlike the _mbEvents sink, these callbacks carry arguments, which are passed
    /// to the handler unchanged.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IMediaHost_SinkHelper : IMediaHost {
        public IMediaHost_removeProxyEventHandler m_removeProxyDelegate;
        public IMediaHost_addProxyEventHandler m_addProxyDelegate;
        public IMediaHost_playURLEventHandler m_playURLDelegate;
        public IMediaHost_getMediaPlayerEventHandler m_getMediaPlayerDelegate;
        /// <summary>
        /// Stores the Advise cookie that the IMediaHost provider later gives to Unadvise when this
        /// sink's handler is removed.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Passes the proxy object to the stored handler. If no removeProxy handler is set on this
        /// sink, the call does nothing.
        /// </summary>
        public void removeProxy(object pProxy) {
            if (m_removeProxyDelegate != null) {
                m_removeProxyDelegate.Invoke(pProxy);
            }
        }
        public void addProxy(object pProxy) {
            if (m_addProxyDelegate != null) {
                m_addProxyDelegate.Invoke(pProxy);
            }
        }
        /// <summary>
        /// Both strings are passed to the handler exactly as received. Null values are neither
        /// checked nor replaced.
        /// </summary>
        public void playURL(string bstrURL, string bstrMIME) {
            if (m_playURLDelegate != null) {
                m_playURLDelegate.Invoke(bstrURL, bstrMIME);
            }
        }
        /// <summary>
        /// The object is passed by reference, so a value the handler assigns to ppPlayer goes back
        /// to the COM caller. With no handler set, the caller's value is left as it was.
        /// </summary>
        public void getMediaPlayer(ref object ppPlayer) {
            if (m_getMediaPlayerDelegate != null) {
                m_getMediaPlayerDelegate.Invoke(ref ppPlayer);
            }
        }
        /// <summary>
        /// Only code inside this assembly can create these sinks. All delegates start null until
        /// the provider assigns the one for its event.
        /// </summary>
        internal IMediaHost_SinkHelper() {
            m_dwCookie = 0;
            m_removeProxyDelegate = null;
            m_addProxyDelegate = null;
            m_playURLDelegate = null;
            m_getMediaPlayerDelegate = null;
        }
    }
    internal sealed partial class IMediaHost_EventProvider : IMediaHost_Event, System.IDisposable {
        /// <summary>
        /// Attaches handlers for IMediaHost callbacks, using the same add, remove and connect steps
        /// as the _mbEvents provider. The container is cast from the event source given to the
        /// constructor.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Sinks for all four IMediaHost events share this list. Its size decides when the
        /// connection point is released.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// The IID used here is the one in IMediaHost's Guid attribute. Callers hold the lock and
        /// call Init only when no connection point is held.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            System.Guid eventsIid = new System.Guid("EF508010-C806-4356-8492-D15E616F6F37");
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsIid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Each subscription gets its own sink, advised separately. The returned cookie is saved on
        /// the sink before the sink is listed.
        /// </summary>
        public void add_removeProxy(IMediaHost_removeProxyEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                IMediaHost_SinkHelper sinkHelper = new IMediaHost_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_removeProxyDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        /// <summary>
        /// Count is taken before removal and covers every IMediaHost event. A value of 1 means this
        /// was the last sink, so the connection point is released and the list is cleared.
        /// </summary>
        public void remove_removeProxy(IMediaHost_removeProxyEventHandler handler) {
            lock (this) {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    IMediaHost_SinkHelper sinkHelper = (IMediaHost_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_removeProxyDelegate != null && sinkHelper.m_removeProxyDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Advise comes before the handler is assigned, so an addProxy call that arrives during
        /// subscription finds a null field and is not delivered.
        /// </summary>
        public void add_addProxy(IMediaHost_addProxyEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                IMediaHost_SinkHelper sinkHelper = new IMediaHost_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_addProxyDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        /// <summary>
        /// Removes the first sink whose addProxy delegate matches by delegate equality. It then
        /// unadvises with that sink's cookie and stops searching.
        /// </summary>
        public void remove_addProxy(IMediaHost_addProxyEventHandler handler) {
            lock (this) {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    IMediaHost_SinkHelper sinkHelper = (IMediaHost_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_addProxyDelegate != null && sinkHelper.m_addProxyDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a playURL handler. Calling this repeatedly with one handler advises several
        /// sinks, and each of them forwards every playURL call.
        /// </summary>
        public void add_playURL(IMediaHost_playURLEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                IMediaHost_SinkHelper sinkHelper = new IMediaHost_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_playURLDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        /// <summary>
        /// Stops at the first match. Delegate Equals treats separately created delegates for the
        /// same target and method as equal.
        /// </summary>
        public void remove_playURL(IMediaHost_playURLEventHandler handler) {
            lock (this) {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    IMediaHost_SinkHelper sinkHelper = (IMediaHost_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_playURLDelegate != null && sinkHelper.m_playURLDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // For example, with one playURL sink and no other subscriptions, count is
                        // 1, so the connection point is released and both fields return to null.
                        if (count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// If several getMediaPlayer sinks are advised, the source calls each one, so each handler
        /// in turn can see or replace the player reference.
        /// </summary>
        public void add_getMediaPlayer(IMediaHost_getMediaPlayerEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                IMediaHost_SinkHelper sinkHelper = new IMediaHost_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_getMediaPlayerDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }
        /// <summary>
        /// With a null list this does nothing. Otherwise it unadvises only the matching sink and
        /// keeps the connection point while other sinks remain.
        /// </summary>
        public void remove_getMediaPlayer(IMediaHost_getMediaPlayerEventHandler handler) {
            lock (this) {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    IMediaHost_SinkHelper sinkHelper = (IMediaHost_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_getMediaPlayerDelegate != null && sinkHelper.m_getMediaPlayerDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Nothing is connected here. The first add method triggers Init, which uses this
        /// container.
        /// </summary>
        public IMediaHost_EventProvider(object eventSource) {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)eventSource;
        }
        /// <summary>
        /// Calls the finalization logic directly and then SuppressFinalize, so the garbage
        /// collector does not repeat it.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    /// <summary>
    /// An IUnknown-based interface, so callers use its vtable order and not IDispatch.
    /// MediaBehaviorClass implements it next to IMediaBehavior.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown), System.Runtime.InteropServices.GuidAttribute("EF508011-C806-4356-8492-D15E616F6F37")]
    public interface IContentProxy {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnCreatedPlayer();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void fireEvent(contentProxyEvent @event);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void detachPlayer();
    }
    /// <summary>
    /// A dual interface, callable through its vtable or by DispId. playURL, stop and playNext use
    /// DispIds 1 to 3, the same values MediaBehaviorClass puts on its members.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable), System.Runtime.InteropServices.GuidAttribute("BB24BBE0-1EEC-422B-A397-EDBC31FB3A56")]
    public interface IMediaBehavior {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1)]
        void playURL([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrURL, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrMIME);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(2)]
        void stop();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(3)]
        void playNext();
    }
    /// <summary>
    /// The outgoing interface that IMediaHost_SinkHelper implements. The IMediaHost provider finds
    /// its connection point through this interface's IID.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown), System.Runtime.InteropServices.GuidAttribute("EF508010-C806-4356-8492-D15E616F6F37")]
    public interface IMediaHost {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void getMediaPlayer([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] ref object ppPlayer);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void playURL([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrURL, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrMIME);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void addProxy([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pProxy);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void removeProxy([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pProxy);
    }
    /// <summary>
    /// This delegate and the three after it copy the parameters and marshalling of the matching
    /// IMediaHost methods, so a sink can forward its arguments without converting them.
    /// ComVisibleAttribute(false) keeps them out of what COM sees.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IMediaHost_addProxyEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pProxy);
    /// <summary>
    /// Takes the player reference by ref, so a handler can assign the object that goes back through
    /// getMediaPlayer.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IMediaHost_getMediaPlayerEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] ref object ppPlayer);
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IMediaHost_playURLEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrURL, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrMIME);
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IMediaHost_removeProxyEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pProxy);
    /// <summary>
    /// getAttributeName looks up by integer index and getItemInfo looks up by name, returning a
    /// BSTR marshalled as a string. Both use the DispIds 16 and 17 that MediaItemClass repeats.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable), System.Runtime.InteropServices.GuidAttribute("BB24BBE1-1EEC-422B-A397-EDBC31FB3A56")]
    public interface IMediaItem {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(16)][return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getAttributeName([System.Runtime.InteropServices.In] int lIndex);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(17)][return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getItemInfo([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrItemName);
    }
    /// <summary>
    /// Declares the same two lookups as IMediaItem, but under its own IID and with DispIds 20 and
    /// 21.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable), System.Runtime.InteropServices.GuidAttribute("BB24BBE2-1EEC-422B-A397-EDBC31FB3A56")]
    public interface IPlaylistInfo {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(20)][return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getAttributeName([System.Runtime.InteropServices.In] int lIndex);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(21)][return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getItemInfo([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrItemName);
    }
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.ComSourceInterfacesAttribute("BrowseUI._mbEvents\u0000BrowseUI.IMediaHost\u0000\u0000"), System.Runtime.InteropServices.GuidAttribute("BB24BBFF-1EEC-422B-A397-EDBC31FB3A56")]
    public partial class MediaBehaviorClass : IMediaBehavior, MediaBehavior, _mbEvents_Event, IContentProxy, IMediaHost_Event {
        /// <summary>
        /// MediaBehaviorClass declares its members extern with InternalCall, so the runtime routes
        /// each call to the underlying COM object. DispIds 1 to 3 match IMediaBehavior.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern void playURL([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrURL, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrMIME);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern void stop();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern void playNext();
        /// <summary>
        /// These three members implement IContentProxy. They carry no DispId because that interface
        /// is IUnknown-based.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void OnCreatedPlayer();
        /// <summary>
        /// The event parameter has the type contentProxyEvent and is passed through to the COM
        /// object as is.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void fireEvent(contentProxyEvent @event);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void detachPlayer();
    }
    /// <summary>
    /// A creatable COM class whose two extern members reach the COM object through the runtime,
    /// keeping IMediaItem's DispIds 16 and 17.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.GuidAttribute("BB24BBFE-1EEC-422B-A397-EDBC31FB3A56")]
    public class MediaItemClass : IMediaItem, MediaItem {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(16)][return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string getAttributeName([System.Runtime.InteropServices.In] int lIndex);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(17)][return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string getItemInfo([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrItemName);
    }
    /// <summary>
    /// A dispatch-only event interface, so sources call it through IDispatch using DispIds 4001 to
    /// 4004. FHidden keeps it out of type library browsers. Its Guid is the IID that the _mbEvents
    /// provider uses to find the connection point.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.GuidAttribute("BB24BBEF-1EEC-422B-A397-EDBC31FB3A56"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface _mbEvents {
        /// <summary>
        /// PreserveSig means the method signature is used as written, with no HRESULT-to-exception
        /// conversion.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(4001)]
        void OnOpenStateChange();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(4002)]
        void OnPlayStateChange();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(4003)]
        void OnShow();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispIdAttribute(4004)]
        void OnHide();
    }
    /// <summary>
    /// This delegate and the three after it take no arguments, matching the _mbEvents methods.
    /// ComVisibleAttribute(false) keeps them hidden from COM.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _mbEvents_OnHideEventHandler();
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _mbEvents_OnOpenStateChangeEventHandler();
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _mbEvents_OnPlayStateChangeEventHandler();
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _mbEvents_OnShowEventHandler();
}

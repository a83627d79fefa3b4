/*
 * Connects a COM event source to .NET delegates through one connection point that every event
 * shares. The constructor caches the source's connection-point container. The first handler added
 * for any event looks up the connection point for one fixed interface id and starts a shared sink
 * list. Each add_ method wraps its delegate in a new sink, advises the connection point with it,
 * stores the returned cookie on the sink and lists it; each remove_ method unadvises and drops the
 * first listed sink whose field for that event equals the given delegate, releasing the connection
 * point once the list empties. The connection point and list are created and cleared together,
 * every add, remove and cleanup runs while holding the monitor on this instance, and Dispose or
 * the finalizer unadvises any sinks still listed before releasing the connection point.
 */
namespace WMPCore {
    using System;
    using System.Resources;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    
    
    internal sealed partial class _WMPCoreEvents_EventProvider : _WMPCoreEvents_Event, System.IDisposable
    {
        //マネージ C# クラス内から未管理の IConnectionPoint をキャッシュするための変数を宣言します。
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink per successful add, for all events together, in the order they were
        /// added. It is null until the first add and becomes null again when the last sink is
        /// removed or Cleanup runs, always together with m_ConnectionPoint.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// The connection point found by Init. Null is the "not connected" state: every add_ method
        /// tests it to decide whether to call Init, and Cleanup tests it to decide whether anything
        /// is left to unadvise.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        
        /// <summary>
        /// Called only from add_ methods, under the monitor, while m_ConnectionPoint is null. If
        /// FindConnectionPoint throws, the field stays null and no list is created, so the next add
        /// simply tries again.
        /// </summary>
        private void Init()
        {
            System.Guid g;
			byte[] ba = new byte[]{0x96, 0xca, 0x4c, 0xd8, 0xe2, 0xcc, 0xd2, 0x11, 0x9e, 0xcc, 0, 0, 0xf8, 0x8, 0x59, 0x81};
			// The Guid constructor requires an array of exactly 16 bytes and throws
			// ArgumentException otherwise, so the literal above must keep that length.
			g  = new System.Guid(ba);
			System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
			// The result goes into a local first, so m_ConnectionPoint is assigned only when the
			// lookup has returned without throwing.
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
			m_ConnectionPoint = pCP;
            // A fresh empty list starts each connected period; sinks from an earlier period were
            // already unadvised when the previous list was dropped.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        
        /// <summary>
        /// Every add_ method follows this sequence. Trace of a first add: m_ConnectionPoint is
        /// null, so Init finds it and creates an empty list; Advise returns a cookie; the sink is
        /// listed and the count is 1. A later add for any event skips Init, and the count becomes
        /// 2. The source therefore holds one advisory connection per registered handler, not one
        /// per event.
        /// </summary>
        public void add_DomainChange(WMPCore._WMPCoreEvents_DomainChangeEventHandler newDelegate)
        {
          try
          {
            // The lock is on this instance, so every add, remove and Cleanup call on the same
            // provider runs one at a time. Any outside code that locks the same object also waits
            // on it.
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            // A new sink is created for every call, even when the same delegate was added before.
            // Only this event's delegate field is set on it, which is what lets remove_ methods
            // tell sinks of different events apart.
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            // If Advise throws, the sink is never listed and has no cookie, so nothing has to be
            // undone. The finally still releases the lock.
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            // The cookie is the only handle to this advisory connection. remove_DomainChange and
            // Cleanup pass it to Unadvise to end exactly this sink's connection.
            pSink.m_dwCookie = dwCookie;
            pSink.m_DomainChangeDelegate = newDelegate;
            // The sink is listed only after Advise has succeeded and its cookie is set, so every
            // listed sink can be unadvised.
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            // Exit runs even when Init, Advise or the list insert throws, so a failed add does not
            // leave the instance locked.
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Searches the shared list in add order and undoes at most one add, the earliest sink
        /// whose DomainChange delegate equals removeDelegate. A delegate that was never added, or a
        /// call made before any add, changes nothing.
        /// </summary>
        public void remove_DomainChange(WMPCore._WMPCoreEvents_DomainChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            // A null list counts as zero sinks, which is the state before the first add and after
            // the last removal or Cleanup. In that state the loop does not run.
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            // The loop stops at the first match, so the count taken before the loop is never used
            // to index past the shortened list.
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              // The cast holds because only add_ methods insert into the list, and each inserts
              // only a sink.
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              // The null test skips sinks registered for other events, whose DomainChange field is
              // null. Delegate.Equals compares target and method, so a new delegate built from the
              // same method on the same object still matches.
              if (((null != pSink.m_DomainChangeDelegate) 
                          && (pSink.m_DomainChangeDelegate.Equals(removeDelegate) == true)))
              {
                // The sink leaves the list before its connection is ended. Sinks after index i
                // shift down by one, which is harmless because the loop breaks right after.
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                // nCount is the count taken before RemoveAt. A value of 1 therefore means the list
                // is now empty. Example: with two sinks, nCount is 2 and the connection point
                // stays. The next removal sees nCount 1 and releases it.
                if ((nCount <= 1))
                {
                  // Releases the runtime wrapper's reference to the connection point only after
                  // Unadvise has used it. Nulling the field afterwards makes the next add call
                  // Init and look it up again.
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  // The list is cleared together with the connection point, which keeps the rule
                  // that both are null or both are set.
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Runs the same lock, connect-on-demand, advise, cookie and list sequence as every add_
        /// method, but sets only m_OpenPlaylistSwitchDelegate. If an earlier add for any event
        /// already connected, Init is skipped and the existing connection point gains one more
        /// advisory connection.
        /// </summary>
        public void add_OpenPlaylistSwitch(WMPCore._WMPCoreEvents_OpenPlaylistSwitchEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_OpenPlaylistSwitchDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Only sinks whose m_OpenPlaylistSwitchDelegate is set can match. Sinks added through
        /// other events' add_ methods leave that field null, fail the null test and survive this
        /// call.
        /// </summary>
        public void remove_OpenPlaylistSwitch(WMPCore._WMPCoreEvents_OpenPlaylistSwitchEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_OpenPlaylistSwitchDelegate) 
                          && (pSink.m_OpenPlaylistSwitchDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Adding the same handler twice creates two sinks with two cookies, so the source holds
        /// two advisory connections for it. After two adds and one remove, one sink is still
        /// advised.
        /// </summary>
        public void add_MediaError(WMPCore._WMPCoreEvents_MediaErrorEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaErrorDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The scan starts at index 0, so with duplicates the earliest-added sink goes first. With
        /// the list [A, A], one call removes index 0 and leaves the former index 1 advised.
        /// </summary>
        public void remove_MediaError(WMPCore._WMPCoreEvents_MediaErrorEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaErrorDelegate) 
                          && (pSink.m_MediaErrorDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// If Advise throws after Init ran in the same call, the connection point stays cached with
        /// an empty list. The next add reuses it without calling Init again.
        /// </summary>
        public void add_ModeChange(WMPCore._WMPCoreEvents_ModeChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_ModeChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// If this is called for a handler that was never added, the loop finds no match and ends.
        /// The connection point and the other sinks are left untouched.
        /// </summary>
        public void remove_ModeChange(WMPCore._WMPCoreEvents_ModeChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_ModeChangeDelegate) 
                          && (pSink.m_ModeChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The cookie copied onto the sink is the only value Unadvise accepts for this connection.
        /// The delegate alone could not end it.
        /// </summary>
        public void add_PlaylistCollectionPlaylistSetAsDeleted(WMPCore._WMPCoreEvents_PlaylistCollectionPlaylistSetAsDeletedEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_PlaylistCollectionPlaylistSetAsDeletedDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The connection point is released only when the whole shared list empties. With one sink
        /// for this event and one for PlayStateChange, nCount is 2 here, so removing this one keeps
        /// the connection for the other.
        /// </summary>
        public void remove_PlaylistCollectionPlaylistSetAsDeleted(WMPCore._WMPCoreEvents_PlaylistCollectionPlaylistSetAsDeletedEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_PlaylistCollectionPlaylistSetAsDeletedDelegate) 
                          && (pSink.m_PlaylistCollectionPlaylistSetAsDeletedDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// A null delegate is accepted: the sink is advised and listed with its field left null. No
        /// remove_ call can match it because of the null test, so only Cleanup ends that
        /// connection.
        /// </summary>
        public void add_MediaCollectionSearchComplete(WMPCore._WMPCoreEvents_MediaCollectionSearchCompleteEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaCollectionSearchCompleteDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Matching uses Delegate.Equals, so a delegate newly created from the same target object
        /// and method as the added one matches. One created for a different object does not.
        /// </summary>
        public void remove_MediaCollectionSearchComplete(WMPCore._WMPCoreEvents_MediaCollectionSearchCompleteEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaCollectionSearchCompleteDelegate) 
                          && (pSink.m_MediaCollectionSearchCompleteDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Two threads making a first add at the same time take turns on the monitor. Only the
        /// first calls Init; the second sees a non-null connection point and only advises.
        /// </summary>
        public void add_MediaCollectionSearchProgress(WMPCore._WMPCoreEvents_MediaCollectionSearchProgressEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaCollectionSearchProgressDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// A delegate combined from several handlers equals only a delegate with the same
        /// invocation list. If the combination was added as a whole, passing just one of its parts
        /// finds no match.
        /// </summary>
        public void remove_MediaCollectionSearchProgress(WMPCore._WMPCoreEvents_MediaCollectionSearchProgressEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaCollectionSearchProgressDelegate) 
                          && (pSink.m_MediaCollectionSearchProgressDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The list grows by one on every add, whatever the event. For example, adds for three
        /// different events leave three sinks and three cookies on one connection point.
        /// </summary>
        public void add_MediaCollectionSearchFoundItem(WMPCore._WMPCoreEvents_MediaCollectionSearchFoundItemEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaCollectionSearchFoundItemDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// After a match, the sink is taken off the list and then unadvised with its own cookie.
        /// The other sinks keep their cookies, and those listed after it shift down one index.
        /// </summary>
        public void remove_MediaCollectionSearchFoundItem(WMPCore._WMPCoreEvents_MediaCollectionSearchFoundItemEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaCollectionSearchFoundItemDelegate) 
                          && (pSink.m_MediaCollectionSearchFoundItemDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// After Dispose the connection point is null, so an add here runs Init again on the
        /// still-cached container. It then opens a new connection with a fresh list.
        /// </summary>
        public void add_MediaCollectionContentScanProgress(WMPCore._WMPCoreEvents_MediaCollectionContentScanProgressEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaCollectionContentScanProgressDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// After Dispose, or after the last removal, m_aEventSinkHelpers is null, nCount becomes 0
        /// and the method returns at once.
        /// </summary>
        public void remove_MediaCollectionContentScanProgress(WMPCore._WMPCoreEvents_MediaCollectionContentScanProgressEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaCollectionContentScanProgressDelegate) 
                          && (pSink.m_MediaCollectionContentScanProgressDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The lock is held for the whole add, including the Advise call into the COM object. Other
        /// add, remove and Cleanup calls on this instance wait until Advise returns.
        /// </summary>
        public void add_MediaCollectionContentScanAddedItem(WMPCore._WMPCoreEvents_MediaCollectionContentScanAddedItemEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaCollectionContentScanAddedItemDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Trace: the list is [X with cookie 5, H with cookie 7], where X belongs to another event
        /// and H is this event's handler, and nCount is 2. At i=0, X is skipped because its field
        /// here is null. At i=1, H matches: RemoveAt(1), then Unadvise(7). Because 2 &gt; 1, the
        /// connection point stays for X.
        /// </summary>
        public void remove_MediaCollectionContentScanAddedItem(WMPCore._WMPCoreEvents_MediaCollectionContentScanAddedItemEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaCollectionContentScanAddedItemDelegate) 
                          && (pSink.m_MediaCollectionContentScanAddedItemDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The order matters: the connection point must exist before Advise, and the cookie must be
        /// on the sink before it is listed. That way any later remove or Cleanup that finds the
        /// sink can unadvise it.
        /// </summary>
        public void add_PlaylistCollectionPlaylistRemoved(WMPCore._WMPCoreEvents_PlaylistCollectionPlaylistRemovedEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_PlaylistCollectionPlaylistRemovedDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Unadvise receives the matched sink's stored cookie. removeDelegate is used only for the
        /// Equals comparison.
        /// </summary>
        public void remove_PlaylistCollectionPlaylistRemoved(WMPCore._WMPCoreEvents_PlaylistCollectionPlaylistRemovedEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_PlaylistCollectionPlaylistRemovedDelegate) 
                          && (pSink.m_PlaylistCollectionPlaylistRemovedDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Each sink carries a single event's delegate. This add sets only
        /// m_PlaylistCollectionPlaylistAddedDelegate on the new sink.
        /// </summary>
        public void add_PlaylistCollectionPlaylistAdded(WMPCore._WMPCoreEvents_PlaylistCollectionPlaylistAddedEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_PlaylistCollectionPlaylistAddedDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Trace with a single sink: nCount is 1 and the match is at i=0. The list empties, the
        /// connection is unadvised, and because nCount &lt;= 1 the connection point is released and
        /// both fields are nulled, returning the instance to its unconnected state.
        /// </summary>
        public void remove_PlaylistCollectionPlaylistAdded(WMPCore._WMPCoreEvents_PlaylistCollectionPlaylistAddedEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_PlaylistCollectionPlaylistAddedDelegate) 
                          && (pSink.m_PlaylistCollectionPlaylistAddedDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The try/finally pairs the Enter with Exit on every path out of the add, including
        /// exceptions from Init, Advise or ArrayList.Add.
        /// </summary>
        public void add_PlaylistCollectionChange(WMPCore._WMPCoreEvents_PlaylistCollectionChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_PlaylistCollectionChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The break after the first match means one call undoes at most one add, even if the same
        /// handler was added several times.
        /// </summary>
        public void remove_PlaylistCollectionChange(WMPCore._WMPCoreEvents_PlaylistCollectionChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_PlaylistCollectionChangeDelegate) 
                          && (pSink.m_PlaylistCollectionChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Registration is per handler, not per event: adding a second, different handler for this
        /// event advises another sink rather than combining the delegates on one sink.
        /// </summary>
        public void add_MediaCollectionAttributeStringChanged(WMPCore._WMPCoreEvents_MediaCollectionAttributeStringChangedEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaCollectionAttributeStringChangedDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Removal changes only the list and the COM connection. Other sinks registered for this
        /// same event stay listed and advised.
        /// </summary>
        public void remove_MediaCollectionAttributeStringChanged(WMPCore._WMPCoreEvents_MediaCollectionAttributeStringChangedEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaCollectionAttributeStringChangedDelegate) 
                          && (pSink.m_MediaCollectionAttributeStringChangedDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Once connected, the only COM call an add makes is Advise. FindConnectionPoint runs once
        /// per connected period, inside Init.
        /// </summary>
        public void add_MediaCollectionAttributeStringRemoved(WMPCore._WMPCoreEvents_MediaCollectionAttributeStringRemovedEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaCollectionAttributeStringRemovedDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// nCount covers sinks of every event, not just this one. That is why the test below means
        /// "this was the last sink of any kind".
        /// </summary>
        public void remove_MediaCollectionAttributeStringRemoved(WMPCore._WMPCoreEvents_MediaCollectionAttributeStringRemovedEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaCollectionAttributeStringRemovedDelegate) 
                          && (pSink.m_MediaCollectionAttributeStringRemovedDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The list holds a managed reference to each sink for as long as it is advised, alongside
        /// the reference Advise hands to the COM source.
        /// </summary>
        public void add_MediaCollectionAttributeStringAdded(WMPCore._WMPCoreEvents_MediaCollectionAttributeStringAddedEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaCollectionAttributeStringAddedDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// If removeDelegate is null, Equals(null) on a stored delegate is false, so nothing is
        /// removed.
        /// </summary>
        public void remove_MediaCollectionAttributeStringAdded(WMPCore._WMPCoreEvents_MediaCollectionAttributeStringAddedEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaCollectionAttributeStringAddedDelegate) 
                          && (pSink.m_MediaCollectionAttributeStringAddedDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Init is reached only while the connection point is null: after construction, after the
        /// last remove and after Cleanup.
        /// </summary>
        public void add_MediaCollectionChange(WMPCore._WMPCoreEvents_MediaCollectionChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaCollectionChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// If Unadvise throws here, the sink is already off the list and the release step is
        /// skipped. The exception then leaves the method once the finally has released the lock.
        /// </summary>
        public void remove_MediaCollectionChange(WMPCore._WMPCoreEvents_MediaCollectionChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaCollectionChangeDelegate) 
                          && (pSink.m_MediaCollectionChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Sinks from all events share one list in add order. Adding PlayStateChange and then
        /// CurrentItemChange places them at indices 0 and 1.
        /// </summary>
        public void add_CurrentItemChange(WMPCore._WMPCoreEvents_CurrentItemChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_CurrentItemChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Trace with handlers [A, B, A] all for this event: removing A takes index 0 and leaves
        /// [B, A]. A second removal of A then takes the sink at the new index 1.
        /// </summary>
        public void remove_CurrentItemChange(WMPCore._WMPCoreEvents_CurrentItemChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_CurrentItemChangeDelegate) 
                          && (pSink.m_CurrentItemChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The new sink is advised, given its delegate and listed, all under the one lock held for
        /// the whole add.
        /// </summary>
        public void add_CurrentMediaItemAvailable(WMPCore._WMPCoreEvents_CurrentMediaItemAvailableEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_CurrentMediaItemAvailableDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The loop reads m_aEventSinkHelpers only after the null check has turned a null list into
        /// a count of 0. Any iteration therefore runs on a list that exists.
        /// </summary>
        public void remove_CurrentMediaItemAvailable(WMPCore._WMPCoreEvents_CurrentMediaItemAvailableEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_CurrentMediaItemAvailableDelegate) 
                          && (pSink.m_CurrentMediaItemAvailableDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Trace from the unconnected state: Init finds the connection point and creates an empty
        /// list, then one sink is advised and listed, so the count is 1.
        /// </summary>
        public void add_MediaChange(WMPCore._WMPCoreEvents_MediaChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MediaChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Continuing from a count of 1: removal empties the list and Unadvise ends the connection.
        /// The connection point is then released and nulled, so no further call uses it.
        /// </summary>
        public void remove_MediaChange(WMPCore._WMPCoreEvents_MediaChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MediaChangeDelegate) 
                          && (pSink.m_MediaChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Exceptions from Init or Advise are not caught here; they reach the caller unchanged once
        /// the finally has run.
        /// </summary>
        public void add_CurrentPlaylistItemAvailable(WMPCore._WMPCoreEvents_CurrentPlaylistItemAvailableEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_CurrentPlaylistItemAvailableDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// All events share m_ConnectionPoint, but Unadvise ends only the connection behind the
        /// matched sink's cookie. The other sinks' connections continue.
        /// </summary>
        public void remove_CurrentPlaylistItemAvailable(WMPCore._WMPCoreEvents_CurrentPlaylistItemAvailableEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_CurrentPlaylistItemAvailableDelegate) 
                          && (pSink.m_CurrentPlaylistItemAvailableDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// This add needs nothing from earlier calls: if the instance is unconnected, Init runs
        /// first; if it is connected, the sink joins the existing list.
        /// </summary>
        public void add_CurrentPlaylistChange(WMPCore._WMPCoreEvents_CurrentPlaylistChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_CurrentPlaylistChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Sinks advised through other add_ methods never match here, because their
        /// m_CurrentPlaylistChangeDelegate field is left null.
        /// </summary>
        public void remove_CurrentPlaylistChange(WMPCore._WMPCoreEvents_CurrentPlaylistChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_CurrentPlaylistChangeDelegate) 
                          && (pSink.m_CurrentPlaylistChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// An add followed by its matching remove, and then another add, calls Init twice. The last
        /// sink's removal released the connection point and nulled it.
        /// </summary>
        public void add_PlaylistChange(WMPCore._WMPCoreEvents_PlaylistChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_PlaylistChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Delegate types differ between events, so a handler added through another event's add_
        /// method cannot be removed through this one.
        /// </summary>
        public void remove_PlaylistChange(WMPCore._WMPCoreEvents_PlaylistChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_PlaylistChangeDelegate) 
                          && (pSink.m_PlaylistChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The count of listed sinks equals the number of adds that succeeded minus the removals
        /// that found a match, as long as Cleanup has not run.
        /// </summary>
        public void add_CdromMediaChange(WMPCore._WMPCoreEvents_CdromMediaChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_CdromMediaChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The loop bound is nCount, fixed before any removal. The break keeps the loop from
        /// reaching the end of the list after it has shortened by one.
        /// </summary>
        public void remove_CdromMediaChange(WMPCore._WMPCoreEvents_CdromMediaChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_CdromMediaChangeDelegate) 
                          && (pSink.m_CdromMediaChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The cookie starts at 0 only as a local value; Advise overwrites it through its out
        /// parameter before the sink keeps it.
        /// </summary>
        public void add_DurationUnitChange(WMPCore._WMPCoreEvents_DurationUnitChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_DurationUnitChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// If the same handler is registered for this event and for another event, removing it here
        /// leaves the other event's sink advised.
        /// </summary>
        public void remove_DurationUnitChange(WMPCore._WMPCoreEvents_DurationUnitChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_DurationUnitChangeDelegate) 
                          && (pSink.m_DurationUnitChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Each call gets its own sink and cookie, so the same provider can hold any number of
        /// handlers for this event at once.
        /// </summary>
        public void add_MarkerHit(WMPCore._WMPCoreEvents_MarkerHitEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_MarkerHitDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// When the matched sink was the only one left, the release below runs after Unadvise, so
        /// the connection point is still valid when Unadvise uses it.
        /// </summary>
        public void remove_MarkerHit(WMPCore._WMPCoreEvents_MarkerHitEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_MarkerHitDelegate) 
                          && (pSink.m_MarkerHitDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Adds serialize on the same monitor as removes and Cleanup, so an add cannot insert into
        /// a list that a concurrent removal is about to null.
        /// </summary>
        public void add_PositionChange(WMPCore._WMPCoreEvents_PositionChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_PositionChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// After the last removal both fields are null, and a later call to this method sees nCount
        /// 0 and does nothing.
        /// </summary>
        public void remove_PositionChange(WMPCore._WMPCoreEvents_PositionChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_PositionChangeDelegate) 
                          && (pSink.m_PositionChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The sink is listed at the end of the list, after every sink added earlier for any event.
        /// </summary>
        public void add_EndOfStream(WMPCore._WMPCoreEvents_EndOfStreamEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_EndOfStreamDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// A match needs both a non-null m_EndOfStreamDelegate and Delegate.Equals returning true;
        /// the null test comes first so Equals is never called on a null field.
        /// </summary>
        public void remove_EndOfStream(WMPCore._WMPCoreEvents_EndOfStreamEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_EndOfStreamDelegate) 
                          && (pSink.m_EndOfStreamDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// A failed Advise leaves the list unchanged, so a later remove_Warning for this handler
        /// finds no match.
        /// </summary>
        public void add_Warning(WMPCore._WMPCoreEvents_WarningEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_WarningDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Removing one of two Warning handlers leaves the other sink and its cookie untouched.
        /// Only the matched sink's connection ends.
        /// </summary>
        public void remove_Warning(WMPCore._WMPCoreEvents_WarningEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_WarningDelegate) 
                          && (pSink.m_WarningDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The provider keeps its list and connection point across calls, so handlers added here
        /// stay advised until a matching remove_Error or Cleanup.
        /// </summary>
        public void add_Error(WMPCore._WMPCoreEvents_ErrorEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_ErrorDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Removal releases the connection point only when nCount &lt;= 1, meaning no sink of any
        /// event remains.
        /// </summary>
        public void remove_Error(WMPCore._WMPCoreEvents_ErrorEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_ErrorDelegate) 
                          && (pSink.m_ErrorDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Sinks for this event join the same connection point as every other event. No separate
        /// connection is opened per event.
        /// </summary>
        public void add_Buffering(WMPCore._WMPCoreEvents_BufferingEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_BufferingDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// If a Buffering handler was added twice and removed once, the sink from the second add
        /// stays listed and advised.
        /// </summary>
        public void remove_Buffering(WMPCore._WMPCoreEvents_BufferingEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_BufferingDelegate) 
                          && (pSink.m_BufferingDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// This is the same add sequence; only the delegate field set on the sink,
        /// m_DisconnectDelegate, differs from the other add_ methods.
        /// </summary>
        public void add_Disconnect(WMPCore._WMPCoreEvents_DisconnectEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_DisconnectDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Once the list and connection point are null after the last removal, calling this again
        /// is harmless: nCount is 0 and the loop is skipped.
        /// </summary>
        public void remove_Disconnect(WMPCore._WMPCoreEvents_DisconnectEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_DisconnectDelegate) 
                          && (pSink.m_DisconnectDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// An add after Dispose reconnects through Init, because Cleanup nulls the connection point
        /// but keeps the container from the constructor.
        /// </summary>
        public void add_NewStream(WMPCore._WMPCoreEvents_NewStreamEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_NewStreamDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The matched sink's index is found in the shared list at call time, so removing sinks of
        /// other events earlier only shifts where this one is found.
        /// </summary>
        public void remove_NewStream(WMPCore._WMPCoreEvents_NewStreamEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_NewStreamDelegate) 
                          && (pSink.m_NewStreamDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Several different ScriptCommand handlers each get their own sink, so each can later be
        /// removed on its own by passing an equal delegate.
        /// </summary>
        public void add_ScriptCommand(WMPCore._WMPCoreEvents_ScriptCommandEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_ScriptCommandDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Delegate.Equals compares invocation lists, so a lambda or anonymous method must be
        /// removed with the same delegate instance or an equal one. A textually identical new
        /// lambda may not compare equal.
        /// </summary>
        public void remove_ScriptCommand(WMPCore._WMPCoreEvents_ScriptCommandEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_ScriptCommandDelegate) 
                          && (pSink.m_ScriptCommandDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The monitor is held through Init, Advise and the list insert, so no other call on this
        /// instance sees a sink that is advised but not yet listed.
        /// </summary>
        public void add_StatusChange(WMPCore._WMPCoreEvents_StatusChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_StatusChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// A StatusChange sink removed here is no longer reached by Cleanup, because Cleanup
        /// unadvises only sinks still listed.
        /// </summary>
        public void remove_StatusChange(WMPCore._WMPCoreEvents_StatusChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_StatusChangeDelegate) 
                          && (pSink.m_StatusChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Adding and removing the same PlayStateChange handler repeatedly connects and disconnects
        /// each time, as long as no other sink keeps the list non-empty.
        /// </summary>
        public void add_PlayStateChange(WMPCore._WMPCoreEvents_PlayStateChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_PlayStateChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Only the first matching PlayStateChange sink is removed. Other sinks for this event, and
        /// sinks for other events, stay listed in their original order.
        /// </summary>
        public void remove_PlayStateChange(WMPCore._WMPCoreEvents_PlayStateChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_PlayStateChangeDelegate) 
                          && (pSink.m_PlayStateChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// Like every add_ method, this add leaves the instance connected even if it is the only
        /// handler. Only the matching remove or Cleanup ends that connection.
        /// </summary>
        public void add_OpenStateChange(WMPCore._WMPCoreEvents_OpenStateChangeEventHandler newDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            if (null == m_ConnectionPoint)
            {
              Init();
            }
            WMPCore._WMPCoreEvents_SinkHelper pSink = new WMPCore._WMPCoreEvents_SinkHelper();
            int dwCookie = 0;
            m_ConnectionPoint.Advise(pSink, out dwCookie);
            pSink.m_dwCookie = dwCookie;
            pSink.m_OpenStateChangeDelegate = newDelegate;
            m_aEventSinkHelpers.Add(pSink);
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// When this removes the last sink of any kind, the connection point is released here
        /// rather than waiting for Dispose or the finalizer.
        /// </summary>
        public void remove_OpenStateChange(WMPCore._WMPCoreEvents_OpenStateChangeEventHandler removeDelegate)
        {
          try
          {
            System.Threading.Monitor.Enter(this);
            int nCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
            for (int i = 0; (i < nCount); i = (i + 1))
            {
              WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
              if (((null != pSink.m_OpenStateChangeDelegate) 
                          && (pSink.m_OpenStateChangeDelegate.Equals(removeDelegate) == true)))
              {
                m_aEventSinkHelpers.RemoveAt(i);
                m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                if ((nCount <= 1))
                {
                  System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                  m_ConnectionPoint = null;
                  m_aEventSinkHelpers = null;
                }
                break;
              }
            }
          }
          finally
          {
            System.Threading.Monitor.Exit(this);
          }
        }
        
        
        /// <summary>
        /// The constructor does no connecting. The cast asks the COM object for the container
        /// interface and throws InvalidCastException if it is not supported. The first add_ call
        /// does the actual lookup.
        /// </summary>
        public _WMPCoreEvents_EventProvider(object obj)
        {
            //マネージ C# クラス コンストラクタ内に未管理の IConnectionPointContainer をキャッシュします。
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(obj));
        }
        
        /// <summary>
        /// Ends every advisory connection that is still listed, releases the connection point and
        /// suppresses finalization.
        /// </summary>
        public void Dispose()
        {
            // Cleanup runs before SuppressFinalize. If Cleanup throws, finalization stays
            // registered and the finalizer will try Cleanup again.
            Cleanup();
            // After a successful Cleanup there is nothing left for the finalizer to release, so
            // finalization is skipped.
            System.GC.SuppressFinalize(this);
        }
        
        /// <summary>
        /// Runs only if Dispose did not complete, and undoes any connections still open. Exceptions
        /// are swallowed because an exception escaping a finalizer terminates the process.
        /// </summary>
        ~_WMPCoreEvents_EventProvider()
        {
            try
            {
                Cleanup();
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// Unadvises every listed sink in list order, then releases the connection point and nulls
        /// both fields. With three sinks left, that is three Unadvise calls and one release. A
        /// second call finds the connection point null and does nothing.
        /// </summary>
        private void Cleanup()
        {
            // The lock is taken before the try, so the finally calls Exit only after Enter has
            // succeeded.
            System.Threading.Monitor.Enter(this);
            try
            {
                if (null != m_ConnectionPoint)
                {
                    // The list is non-null whenever the connection point is, because Init and
                    // every release step set and clear them together.
                    int nCount = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < nCount; i++)
                    {
                        WMPCore._WMPCoreEvents_SinkHelper pSink = ((WMPCore._WMPCoreEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // If an Unadvise throws, the loop stops, the release below is skipped and
                        // both fields keep their values. The exception propagates from Dispose but
                        // is swallowed when called from the finalizer.
                        m_ConnectionPoint.Unadvise(pSink.m_dwCookie);
                    }
                    // The connection point is released only after every Unadvise has gone through
                    // it.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    // Nulling the list drops the sinks. A later add starts over through Init, and
                    // a later remove sees a count of 0.
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}

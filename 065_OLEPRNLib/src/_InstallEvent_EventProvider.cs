/*
 * Connects .NET event subscriptions for the install events to a COM connection point. The
 * constructor keeps the object's connection point container. The first add looks up the connection
 * point and starts a list, and every add advises a new sink helper holding one delegate and its
 * cookie. Each remove unadvises and drops the first helper holding an equal delegate. When the
 * last helper goes, the connection point is released so the next add starts over, and all of this
 * happens under a lock on the provider.
 */
namespace OLEPRNLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    internal sealed partial class _InstallEvent_EventProvider : _InstallEvent_Event, IDisposable
    {
        // Methods
        public _InstallEvent_EventProvider(object container)
        {
            // The cast queries the container for the connection-point interface and throws
            // InvalidCastException if the container does not support it.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public void Dispose()
        {
            // Runs Finalize directly, then stops the garbage collector from calling it again for
            // this object.
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            // This is the interface id passed to FindConnectionPoint, which picks which of the
            // container's connection points to use.
            Guid riid = new Guid(new byte[] { 
                0x85, 0x18, 0x70, 0xc3, 0x9b, 0xb3, 0xd1, 0x11, 0x9d, 0x68, 0, 0xc0, 0x4f, 0xc3, 13, 0xf6
             });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out pCP);
            this.m_ConnectionPoint = pCP;
            // A fresh empty list is made with each lookup, so helpers never outlive the connection
            // point they were advised on.
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_InstallError(_InstallEvent_InstallErrorEventHandler handler)
        {
            lock (this)
            {
                // m_ConnectionPoint is null both before the first subscription and after the last
                // removal, so Init runs again in either case.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // A separate helper is made for every handler added, even a duplicate. Adding the
                // same handler twice gives two advises and two callbacks per event, and it takes
                // two removes to undo.
                _InstallEvent_SinkHelper helper = new _InstallEvent_SinkHelper();
                int pdwCookie = 0;
                // Advise hooks the helper to the COM object and returns the cookie that Unadvise
                // later needs.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // The delegate is set after Advise, so a callback that arrives in between finds it
                // null and the helper ignores it.
                helper.m_InstallErrorDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }

        public void add_OnProgress(_InstallEvent_OnProgressEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _InstallEvent_SinkHelper helper = new _InstallEvent_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // As in add_InstallError, the delegate is set only after Advise has run.
                helper.m_OnProgressDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }

        public void remove_InstallError(_InstallEvent_InstallErrorEventHandler handler)
        {
            lock (this)
            {
                // A null list means nothing is subscribed, so count is 0 and removing an unknown
                // handler does nothing.
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _InstallEvent_SinkHelper helper = (_InstallEvent_SinkHelper) this.m_aEventSinkHelpers[i];
                    // Only helpers made by add_InstallError have this delegate set; delegate
                    // Equals matches the same target and method.
                    if ((helper.m_InstallErrorDelegate != null) && helper.m_InstallErrorDelegate.Equals(handler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // count was read before RemoveAt, so a value of 1 means the list is now
                        // empty. For example, with one OnProgress helper and one InstallError
                        // helper, count is 2 and the connection point stays.
                        if (count <= 1)
                        {
                            // Releasing the connection point and nulling it and the list makes the
                            // next add call Init for a fresh lookup.
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        // Only the first match is removed, which also avoids reading the list
                        // after RemoveAt has shifted its indices.
                        break;
                    }
                }
            }
        }

        public void remove_OnProgress(_InstallEvent_OnProgressEventHandler handler)
        {
            lock (this)
            {
                // Mirrors remove_InstallError, but checks only each helper's OnProgress delegate.
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _InstallEvent_SinkHelper helper = (_InstallEvent_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_OnProgressDelegate != null) && helper.m_OnProgressDelegate.Equals(handler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }


        // Fields
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per added handler, and is null when nothing is subscribed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Cached connection point, set by Init and released when the last helper is removed.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
    }
}

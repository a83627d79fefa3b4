/*
 * Bridges a COM connection point to .NET events: each handler added to TransferStatus or
 * PasswordQuery gets its own sink helper advised on the connection point, and removing that
 * handler unadvises its helper. The connection point is looked up from the container on the first
 * add and released when the last helper is removed. Both events share one helper list and one
 * connection point, and every add and remove locks on the instance.
 */
namespace AldeTix
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    internal sealed partial class IFTNotify_EventProvider : IFTNotify_Event, IDisposable
    {
        /// <summary>
        /// Set only by the constructor, and read by Init to find the connection point.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Holds one helper per added handler, in the order added. It is null before the first add
        /// and again after the last removal.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Finds the connection point for the interface identified by the GUID below and starts an
        /// empty helper list. It runs only when no connection point is held.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint point = null;
            Guid gguid = new Guid(new byte[] { 
                0x7b, 0x86, 0xc0, 0x9c, 0xc2, 0xe0, 0x58, 0x42, 0xa3, 0x5c, 0x85, 0x47, 0xe8, 0xd9, 0x4b, 200
             });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref gguid, out point);
            this.m_ConnectionPoint = point;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public event IFTNotify_TransferStatusEventHandler TransferStatus
        {
            add
            {
                lock (this)
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    // Each handler gets its own helper and cookie, so one handler can be unadvised
                    // without disturbing the others.
                    IFTNotify_SinkHelper helper = new IFTNotify_SinkHelper();
                    int cookie = 0;
                    // The cookie from Advise is kept on the helper because Unadvise needs it to
                    // detach this sink.
                    this.m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_TransferStatusDelegate = value;
                    this.m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    // Removing a handler before any add, or after the last removal, does nothing.
                    if (this.m_aEventSinkHelpers == null)
                    {
                        return;
                    }
                    // The count is read before RemoveAt, so a count of 1 means the helper being
                    // removed is the last one.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        IFTNotify_SinkHelper helper = (IFTNotify_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Only the first matching helper is removed, so a handler added twice
                        // needs two removals. Helpers made for PasswordQuery have a null delegate
                        // here and are skipped.
                        if (helper.m_TransferStatusDelegate != null && helper.m_TransferStatusDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Once the last helper is gone, the connection point is released and
                            // both fields are reset, so the next add runs Init again.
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
        }

        public event IFTNotify_PasswordQueryEventHandler PasswordQuery
        {
            add
            {
                lock (this)
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    IFTNotify_SinkHelper helper = new IFTNotify_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_PasswordQueryDelegate = value;
                    this.m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    // This event shares the helper list with TransferStatus, so the connection
                    // point is released only when no handler of either event remains.
                    if (this.m_aEventSinkHelpers == null)
                    {
                        return;
                    }
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        IFTNotify_SinkHelper helper = (IFTNotify_SinkHelper) this.m_aEventSinkHelpers[i];
                        if (helper.m_PasswordQueryDelegate != null && helper.m_PasswordQueryDelegate.Equals(value))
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
        }

        /// <summary>
        /// The cast throws InvalidCastException if the object is not a
        /// UCOMIConnectionPointContainer. No connection is made until a handler is added.
        /// </summary>
        public IFTNotify_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public void Dispose()
        {
            this.FinalizeConnections();
            // Suppressing finalization means the connections are not torn down a second time by
            // the finalizer.
            GC.SuppressFinalize(this);
        }
    }
}

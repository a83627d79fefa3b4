/*
 * Connects a COM connection point to two .NET events, OpenItem and ItemClick. The object passed to
 * the constructor is treated as a connection-point container, and the first handler added asks it
 * for the connection point of a fixed event interface. Each added handler gets its own sink
 * helper, which is advised to the COM source; its cookie and delegate are kept in a shared list.
 * Removing a handler looks for a helper with an equal delegate, unadvises it by cookie and, when
 * it was the last one, releases the connection point so the next add starts over. Every accessor
 * and the teardown lock on the instance, and Dispose runs the same teardown as the finalizer.
 */
namespace X3Formula
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
#pragma warning disable 0108

    internal sealed partial class __X3Formule_EventProvider : __X3Formule_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and used only by Init, so the object passed in must
        /// implement UCOMIConnectionPointContainer or the constructor's cast throws.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per add call, in subscription order. It is null before Init and after
        /// the last sink is removed or teardown runs, and the remove accessors read that as zero
        /// sinks.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// A null value means no sink is advised, and the add accessors use that to decide whether
        /// to call Init.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the interface given by the GUID below and starts an
        /// empty sink list; any failure from FindConnectionPoint comes out of the add accessor that
        /// called Init.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint connectionPoint = null;
            Guid guid = new Guid(
                new byte[] { 0x4f, 0x72, 0xe4, 0x9b, 0x4f, 0x5b, 0x8e, 0x4e, 0x9d, 0x94, 0x28, 0x58, 0x6f, 0xec, 0x18, 0x5e }    
                );
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each add advises a separate sink, so adding the same delegate twice makes two COM
        /// advisories and needs two removes.
        /// </summary>
        public event __X3Formule_OpenItemEventHandler OpenItem
        {
            add
            {
				System.Threading.Monitor.Enter(this);
                try
                {
                    // Setup is lazy: nothing connects until the first handler is added, and after
                    // the last removal this branch runs again.
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                        __X3Formule_SinkHelper helper = new __X3Formule_SinkHelper();
                        int cookie = 0;
                        // The cookie identifies this one advisory; it is kept on the helper so
                        // that Unadvise detaches exactly this sink later.
                        this.m_ConnectionPoint.Advise(helper, out cookie);
                        helper.m_dwCookie = cookie;
                        helper.m_OpenItemDelegate = value;
                        this.m_aEventSinkHelpers.Add(helper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count is read before RemoveAt, so count <= 1 below means the sink being
                    // removed is the only one left.
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    // A zero count covers both a null list and an empty one, so removing a handler
                    // that was never added does nothing.
                    if (0 >= count)
                    {
                        return;
                    }
                    do
                    {
                        __X3Formule_SinkHelper helper = (__X3Formule_SinkHelper) this.m_aEventSinkHelpers[index];
                        // The loop breaks after the first match, so with two equal subscriptions
                        // one stays advised.
                        if ((helper.m_OpenItemDelegate != null) && helper.m_OpenItemDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                // Releasing and nulling return the provider to its state before
                                // Init.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    }
                    while (index < count);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Works like OpenItem but stores the delegate in m_ItemClickDelegate; both events share
        /// one connection point and one sink list.
        /// </summary>
        public event __X3Formule_ItemClickEventHandler ItemClick
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    __X3Formule_SinkHelper helper = new __X3Formule_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ItemClickDelegate = value;
                    this.m_aEventSinkHelpers.Add(helper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 >= count)
                    {
                        return;
                    }
                    do
                    {
                        __X3Formule_SinkHelper helper = (__X3Formule_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Helpers created by OpenItem have a null ItemClick delegate, so this test
                        // skips them.
                        if ((helper.m_ItemClickDelegate != null) && helper.m_ItemClickDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    }
                    while (index < count);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// No COM call is made here; all connection work waits until the first handler is added.
        /// </summary>
        public __X3Formule_EventProvider(object ConnectionPointContainer)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)ConnectionPointContainer;
        }

        /// <summary>
        /// The empty catch swallows errors from Unadvise or ReleaseComObject, so a failing COM
        /// source does not throw on the finalizer thread.
        /// </summary>
        ~__X3Formule_EventProvider()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    // Unadvises every recorded cookie, whichever event it was added for.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++)
                    {
                        __X3Formule_SinkHelper helper = (__X3Formule_SinkHelper) this.m_aEventSinkHelpers[index];
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void  Dispose()
        {
            // Invoking Object.Finalize by reflection dispatches virtually to the destructor above,
            // so Dispose does the same unadvise and release, and SuppressFinalize keeps the GC
            // from doing it again. A second Dispose finds the connection point null and skips the
            // work.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}

/*
 * Bridges COM connection-point events to .NET events, with one provider class per event interface.
 * Each provider is built on a connection point container and, on the first handler added, looks up
 * the connection point for a fixed interface identifier. Every added handler gets its own sink
 * helper, which is advised on that connection point and keeps the returned cookie and the
 * delegate. Removing a handler unadvises its helper, and removing the last one releases the
 * connection point so the next add looks it up again. Adds and removes lock on the provider
 * instance.
 */
namespace LDVPCTLSLib {
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using Microsoft.Win32;
    
    
    internal sealed partial class _DLDVPActionsEvents_EventProvider : LDVPCTLSLib._DLDVPActionsEvents_Event, System.IDisposable {
        /// <summary>
        /// Supplied by the constructor and never replaced; Init asks it for the connection point
        /// each time that point has been released.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// One sink helper per added handler, in add order; null before the first Init and again
        /// after the last handler is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null until Init runs and again after release, so event accessors use a null value as the
        /// signal to call Init.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for this provider's event interface and starts an empty
        /// helper list; a later call replaces both fields.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // Event interface identifier, written as the 16 bytes that the Guid byte-array
            // constructor expects.
            System.Guid IID_Event = new System.Guid(new byte[] {
                        147, 
                        230, 
                        40, 
                        65, 
                        185, 
                        75, 
                        209, 
                        17, 
                        129, 
                        144, 
                        0, 
                        160, 
                        201, 
                        92, 
                        7, 
                        86});
            // The identifier goes by ref and the found point comes back through pCP.
            m_ConnectionPointContainer.FindConnectionPoint(ref (IID_Event), out (pCP));
            m_ConnectionPoint = pCP;
            // A fresh list each time, so helpers from before a release are never carried over.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Casts the container right away, so an object that lacks the container interface throws
        /// InvalidCastException here rather than on first subscription.
        /// </summary>
        public _DLDVPActionsEvents_EventProvider(object pContainer) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(pContainer));
        }
        
        /// <summary>
        /// Runs Cleanup, then suppresses finalization because the COM resources have already been
        /// handled.
        /// </summary>
        public void Dispose() {
            Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _DLDVPVirusDetailsEvents_EventProvider : LDVPCTLSLib._DLDVPVirusDetailsEvents_Event, System.IDisposable {
        /// <summary>
        /// Same role as in the other providers; used by Init for each fresh lookup of the
        /// connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Shared by Next, Previous and DialogClosed; each helper has only the one delegate that
        /// its add accessor set.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Same lazy lookup as the other providers, with this interface's identifier.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            System.Guid IID_Event = new System.Guid(new byte[] {
                        39, 
                        70, 
                        137, 
                        252, 
                        29, 
                        185, 
                        209, 
                        17, 
                        130, 
                        84, 
                        0, 
                        160, 
                        201, 
                        92, 
                        7, 
                        86});
            m_ConnectionPointContainer.FindConnectionPoint(ref (IID_Event), out (pCP));
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each add advises a new sink, so the same delegate added twice gets two sinks and two
        /// cookies.
        /// </summary>
        public event _DLDVPVirusDetailsEvents_NextEventHandler Next {
            add {
                // Locks the provider itself, so adds and removes on all three events of this
                // instance run one at a time.
                System.Threading.Monitor.Enter(this);
                try {
                    // First subscriber, or first after the last one was removed.
                    if ((m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper helper = new LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper();
                    int cookie = 0;
                    // Advise comes before the list add, so if it throws, no helper is stored and
                    // the list is unchanged.
                    this.m_ConnectionPoint.Advise(helper, out cookie);
                    // Kept so remove can pass it to Unadvise for this sink.
                    helper.m_dwCookie = cookie;
                    helper.m_NextDelegate = value;
                    this.m_aEventSinkHelpers.Add(helper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    // With no list yet, or after release, count is 0 and the loop does nothing.
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < count); index = (index + 1)) {
                        LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper helper = ((LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        // Matching uses delegate equality, so the first helper whose delegate
                        // equals the given one is removed, and a handler that was never added
                        // changes nothing.
                        if (((helper.m_NextDelegate != null) 
                                    && helper.m_NextDelegate.Equals(value))) {
                            // Removes only the first match; a duplicate added later stays
                            // subscribed until it is removed again.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count is taken before removal. For example, with two helpers,
                            // removing one sees count 2 and stops here, keeping the connection
                            // point. Removing the other then sees count 1 and falls through to
                            // release.
                            if ((count > 1)) {
                                break;
                            }
                            // With the last sink gone, the connection point is released and both
                            // fields are set to null, so the next add runs Init again.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Works like Next but sets and matches the helper's Previous delegate; it shares the same
        /// list and connection point.
        /// </summary>
        public event _DLDVPVirusDetailsEvents_PreviousEventHandler Previous {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper helper = new LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_PreviousDelegate = value;
                    this.m_aEventSinkHelpers.Add(helper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // The count check covers helpers of all three events, so the connection point is
            // released only when the list held just this one helper.
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < count); index = (index + 1)) {
                        LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper helper = ((LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((helper.m_PreviousDelegate != null) 
                                    && helper.m_PreviousDelegate.Equals(value))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Works like Next and Previous, with the helper's DialogClosed delegate.
        /// </summary>
        public event _DLDVPVirusDetailsEvents_DialogClosedEventHandler DialogClosed {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper helper = new LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_DialogClosedDelegate = value;
                    this.m_aEventSinkHelpers.Add(helper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < count); index = (index + 1)) {
                        LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper helper = ((LDVPCTLSLib._DLDVPVirusDetailsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((helper.m_DialogClosedDelegate != null) 
                                    && helper.m_DialogClosedDelegate.Equals(value))) {
                            // The list entry is removed before Unadvise, so if Unadvise throws,
                            // the helper is already gone from the list.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Only stores the cast container; no COM call happens until the first handler is added.
        /// </summary>
        public _DLDVPVirusDetailsEvents_EventProvider(object pContainer) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(pContainer));
        }
        
        /// <summary>
        /// Cleanup runs under the same instance as the event accessors; SuppressFinalize follows
        /// it.
        /// </summary>
        public void Dispose() {
            Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _DLDVPEditEvents_EventProvider : LDVPCTLSLib._DLDVPEditEvents_Event, System.IDisposable {
        /// <summary>
        /// Container for the edit event interface, cast once in the constructor.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Finds this provider's connection point by its own identifier and resets the helper list.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            System.Guid IID_Event = new System.Guid(new byte[] {
                        78, 
                        196, 
                        45, 
                        89, 
                        119, 
                        73, 
                        209, 
                        17, 
                        129, 
                        141, 
                        0, 
                        160, 
                        201, 
                        92, 
                        7, 
                        86});
            // Same lookup pattern as the other providers; only the identifier differs.
            m_ConnectionPointContainer.FindConnectionPoint(ref (IID_Event), out (pCP));
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Casting fails at once if pContainer lacks the container interface.
        /// </summary>
        public _DLDVPEditEvents_EventProvider(object pContainer) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(pContainer));
        }
        
        /// <summary>
        /// Calls Cleanup before turning off finalization.
        /// </summary>
        public void Dispose() {
            Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _DLDVPUpdateSetupEvents_EventProvider : LDVPCTLSLib._DLDVPUpdateSetupEvents_Event, System.IDisposable {
        /// <summary>
        /// Container for the update-setup event interface, fixed at construction.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Null until Init, then holds one helper per subscription.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Same lazy lookup as the other providers, with this interface's own 16-byte identifier.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            System.Guid IID_Event = new System.Guid(new byte[] {
                        169, 
                        228, 
                        127, 
                        64, 
                        54, 
                        93, 
                        210, 
                        17, 
                        128, 
                        213, 
                        0, 
                        160, 
                        201, 
                        116, 
                        158, 
                        131});
            // Returns the connection point through pCP, which is stored just below.
            m_ConnectionPointContainer.FindConnectionPoint(ref (IID_Event), out (pCP));
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Stores the cast container; nothing is looked up until Init.
        /// </summary>
        public _DLDVPUpdateSetupEvents_EventProvider(object pContainer) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(pContainer));
        }
        
        /// <summary>
        /// Same disposal order as the other providers: Cleanup first, then SuppressFinalize.
        /// </summary>
        public void Dispose() {
            Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }
}

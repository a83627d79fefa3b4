/*
 * Connects .NET event handlers to a COM object's tab-strip event source through the COM
 * connection-point mechanism. The constructor keeps the object as a connection-point container,
 * and the first add call runs Init, which looks up the one connection point this class uses. Each
 * add call creates its own sink helper, advises it on that point, records the returned cookie and
 * the handler, and keeps the helper in a list. Each remove call finds the first helper holding an
 * equal handler for the same event and unadvises it. When the last helper goes, the connection
 * point is released and both fields return to null, so a later add starts over through Init.
 */
namespace MSForms {
    using System.Runtime.InteropServices;
    using System;
    using System.Threading;
    using System.Collections;
    
    
    internal sealed partial class TabStripEvents_EventProvider : TabStripEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Set only by the constructor. Init asks it for the connection point each time
        /// m_ConnectionPoint is null, so it must stay valid for as long as handlers can be added.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds the advised helpers in the order they were added, one per added handler and of any
        /// event kind. It is null before the first add and again after the last helper is removed.
        /// It is always set or cleared together with m_ConnectionPoint.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// A null value means nothing is advised. Every add method tests it to decide whether Init
        /// must run first. A remove method clears it after releasing it, once the last helper is
        /// gone.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Runs only from the add methods, inside their lock, and only while m_ConnectionPoint is
        /// null. It fetches the connection point for the interface named by the GUID below and
        /// starts a new empty helper list. The list is replaced safely because the remove methods
        /// null it at the same moment as the connection point.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            // Guid(byte[]) takes exactly 16 bytes. The value is put in a local because
            // FindConnectionPoint takes the interface id by reference.
            System.Guid tempGuid = new System.Guid(new byte[] {
                        199,
                        14,
                        2,
                        123,
                        108,
                        175,
                        206,
                        17,
                        159,
                        70,
                        0,
                        170,
                        0,
                        87,
                        74,
                        79});
            // The connection point comes back through the out parameter and is stored only after
            // the call returns.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tempGuid, out tempConnectionPoint);
            this.m_ConnectionPoint = tempConnectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Every add and remove method locks this same object, so list changes, Advise and Unadvise
        /// calls, and the lazy Init never interleave between threads.
        /// </summary>
        public void add_Exit(MSForms.TabStripEvents_ExitEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                // Sets up the connection on first use, or again after a removal released it.
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Each handler gets a helper and an Advise of its own. The event source therefore
                // calls every advised helper for every event, and each helper forwards only the
                // event whose delegate field is set.
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                // The cookie names this one advise. It is kept on the helper so the matching
                // remove can pass it to Unadvise.
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                // The handler is stored after Advise returns. An Exit callback that arrives in
                // between finds a null field in the helper and does nothing.
                temp_SinkHelper.m_ExitDelegate = a;
                // Appending keeps add order, and the remove methods scan from the front. A handler
                // added twice is therefore taken out in the order it went in.
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                // The finally block releases the lock even if Init or Advise throws. In that case
                // the helper never reaches the list.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Looks for the first helper whose Exit field equals a, removes it from the list and
        /// unadvises its cookie. If no helper matches or the list is null, the call does nothing.
        /// Example: after adding the same handler h twice there are two helpers. One remove_Exit(h)
        /// drops only the first, and h still receives Exit through the second.
        /// </summary>
        public void remove_Exit(MSForms.TabStripEvents_ExitEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                // Count is taken before removal, so count <= 1 below means this sink was the
                // only one. With one sink listed, count is 1, the sink is removed and the
                // connection point is released.
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        // Only the Exit field is compared. Helpers created for other events hold
                        // null here and are skipped, even if one of their fields holds a delegate
                        // equal to a.
                        if (((tempSinkHelper.m_ExitDelegate != null) 
                                    && tempSinkHelper.m_ExitDelegate.Equals(a))) {
                            // RemoveAt shifts later entries down. This is harmless because the
                            // loop ends right after this match.
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // count covers helpers of every event kind. For example, with one Exit
                            // helper and one Click helper, count is 2, so removing the Exit
                            // handler leaves the connection point in place for Click.
                            if ((count <= 1)) {
                                // ReleaseComObject drops this wrapper's reference to the
                                // connection point. Both fields are then cleared so that the next
                                // add runs Init again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stopping here is required. The list may now be null, and count no
                            // longer matches its size after RemoveAt.
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Follows add_Exit step for step, but stores the handler in m_EnterDelegate. The helper
        /// calls that handler with no arguments.
        /// </summary>
        public void add_Enter(MSForms.TabStripEvents_EnterEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_EnterDelegate = a;
                // The helper joins the same shared list as helpers for all the other events.
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on m_EnterDelegate only, removes the first equal one, and releases the
        /// connection only if that helper was the last one listed.
        /// </summary>
        public void remove_Enter(MSForms.TabStripEvents_EnterEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_EnterDelegate != null) 
                                    && tempSinkHelper.m_EnterDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same pattern as add_Exit. The helper passes the five MouseUp values (an int, two shorts
        /// and two floats) to this handler unchanged.
        /// </summary>
        public void add_MouseUp(MSForms.TabStripEvents_MouseUpEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                // A failing Advise leaves the list as it was, because the Add below is never
                // reached.
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_MouseUpDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Example: the list is [Exit h1, MouseUp h2, MouseUp h3] and remove_MouseUp(h3) is called.
        /// count is 3. At i=0 the helper's MouseUp field is null. At i=1 h2 does not equal h3. At
        /// i=2 the helper matches, so it is removed and its cookie unadvised. Because 3 &gt; 1, the
        /// connection stays open.
        /// </summary>
        public void remove_MouseUp(MSForms.TabStripEvents_MouseUpEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_MouseUpDelegate != null) 
                                    && tempSinkHelper.m_MouseUpDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise uses the cookie saved by add_MouseUp for this helper, so
                            // other advises on the same connection point are left alone.
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a MouseMove handler through a new helper with its own Advise and cookie. The
        /// connection point is created first if none is open.
        /// </summary>
        public void add_MouseMove(MSForms.TabStripEvents_MouseMoveEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_MouseMoveDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first helper whose MouseMove field equals a. If the list was never created,
        /// count is 0 and the loop is skipped.
        /// </summary>
        public void remove_MouseMove(MSForms.TabStripEvents_MouseMoveEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_MouseMoveDelegate != null) 
                                    && tempSinkHelper.m_MouseMoveDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // When this helper was the only one listed, the connection point is
                            // released and both fields are cleared.
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a MouseDown handler. The helper receives the same five argument types as
        /// MouseUp and MouseMove.
        /// </summary>
        public void add_MouseDown(MSForms.TabStripEvents_MouseDownEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_MouseDownDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Searches only MouseDown fields. An equal delegate stored for MouseUp or MouseMove does
        /// not match here.
        /// </summary>
        public void remove_MouseDown(MSForms.TabStripEvents_MouseDownEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_MouseDownDelegate != null) 
                                    && tempSinkHelper.m_MouseDownDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a KeyUp handler. The helper forwards a ReturnInteger and a short to it.
        /// </summary>
        public void add_KeyUp(MSForms.TabStripEvents_KeyUpEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_KeyUpDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one KeyUp registration per call, the earliest one added with a delegate equal to
        /// a.
        /// </summary>
        public void remove_KeyUp(MSForms.TabStripEvents_KeyUpEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_KeyUpDelegate != null) 
                                    && tempSinkHelper.m_KeyUpDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a KeyPress handler. The helper forwards its single ReturnInteger argument.
        /// </summary>
        public void add_KeyPress(MSForms.TabStripEvents_KeyPressEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_KeyPressDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching KeyPress helper and unadvises it. Calling it with a handler
        /// that was never added changes nothing.
        /// </summary>
        public void remove_KeyPress(MSForms.TabStripEvents_KeyPressEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_KeyPressDelegate != null) 
                                    && tempSinkHelper.m_KeyPressDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a KeyDown handler, which receives the same two arguments as KeyUp.
        /// </summary>
        public void add_KeyDown(MSForms.TabStripEvents_KeyDownEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_KeyDownDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching KeyDown helper. Other KeyDown helpers with equal delegates
        /// stay advised.
        /// </summary>
        public void remove_KeyDown(MSForms.TabStripEvents_KeyDownEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_KeyDownDelegate != null) 
                                    && tempSinkHelper.m_KeyDownDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers an Error handler. The helper passes all seven Error arguments on in order.
        /// </summary>
        public void add_Error(MSForms.TabStripEvents_ErrorEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_ErrorDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first helper whose Error field equals a, and closes the connection if no
        /// other helper remains.
        /// </summary>
        public void remove_Error(MSForms.TabStripEvents_ErrorEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_ErrorDelegate != null) 
                                    && tempSinkHelper.m_ErrorDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DblClick handler, which receives an int and a ReturnBoolean.
        /// </summary>
        public void add_DblClick(MSForms.TabStripEvents_DblClickEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_DblClickDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching DblClick helper under the shared lock.
        /// </summary>
        public void remove_DblClick(MSForms.TabStripEvents_DblClickEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_DblClickDelegate != null) 
                                    && tempSinkHelper.m_DblClickDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a Click handler, which receives a single int.
        /// </summary>
        public void add_Click(MSForms.TabStripEvents_ClickEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_ClickDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching Click helper. Equality follows Delegate.Equals, so it needs
        /// the same target and method, not just the same delegate object.
        /// </summary>
        public void remove_Click(MSForms.TabStripEvents_ClickEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_ClickDelegate != null) 
                                    && tempSinkHelper.m_ClickDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a Change handler, which is called with no arguments.
        /// </summary>
        public void add_Change(MSForms.TabStripEvents_ChangeEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_ChangeDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching Change helper and releases the connection if that helper was
        /// the last one.
        /// </summary>
        public void remove_Change(MSForms.TabStripEvents_ChangeEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_ChangeDelegate != null) 
                                    && tempSinkHelper.m_ChangeDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a BeforeDropOrPaste handler. The helper passes eight arguments through
        /// unchanged.
        /// </summary>
        public void add_BeforeDropOrPaste(MSForms.TabStripEvents_BeforeDropOrPasteEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_BeforeDropOrPasteDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first helper whose BeforeDropOrPaste field equals a.
        /// </summary>
        public void remove_BeforeDropOrPaste(MSForms.TabStripEvents_BeforeDropOrPasteEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_BeforeDropOrPasteDelegate != null) 
                                    && tempSinkHelper.m_BeforeDropOrPasteDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a BeforeDragOver handler, which also receives eight arguments from the helper.
        /// </summary>
        public void add_BeforeDragOver(MSForms.TabStripEvents_BeforeDragOverEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                MSForms.TabStripEvents_SinkHelper temp_SinkHelper = new MSForms.TabStripEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(temp_SinkHelper, out cookie);
                temp_SinkHelper.m_dwCookie = cookie;
                temp_SinkHelper.m_BeforeDragOverDelegate = a;
                this.m_aEventSinkHelpers.Add(temp_SinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching BeforeDragOver helper. As in every remove method, the
        /// RemoveAt, Unadvise and possible release happen inside the lock.
        /// </summary>
        public void remove_BeforeDragOver(MSForms.TabStripEvents_BeforeDragOverEventHandler a) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int i = 0;
                if ((0 < count)) {
                    for (; (i < count); i = (i + 1)) {
                        MSForms.TabStripEvents_SinkHelper tempSinkHelper = ((MSForms.TabStripEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_BeforeDragOverDelegate != null) 
                                    && tempSinkHelper.m_BeforeDragOverDelegate.Equals(a))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count <= 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Casts the given object to a connection-point container, and the cast throws if the
        /// object does not implement that interface. No connection point is looked up yet; that
        /// waits for the first add call.
        /// </summary>
        public TabStripEvents_EventProvider(object a) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(a));
        }
        
        /// <summary>
        /// Runs this object's Finalize directly, then tells the garbage collector not to run it
        /// again for this object.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}

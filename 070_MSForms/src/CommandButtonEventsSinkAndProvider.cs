/*
 * Connects the COM events of a command button control to .NET delegates.
 * CommandButtonEvents_EventProvider wraps a connection point container and, on the first handler
 * added, looks up the event connection point and starts a list of sinks. Each add call creates its
 * own CommandButtonEvents_SinkHelper, registers it with Advise, stores the returned cookie and
 * sets one delegate field, so there is one sink per added handler. Each remove call finds the
 * first sink holding an equal delegate and unregisters it with Unadvise. When that sink was the
 * last one, it releases the connection point so the next add starts over. Every add and remove
 * call locks on the provider instance.
 */
namespace MSForms
{
    using System.Runtime.InteropServices;
    using System;
    using System.Collections;
    
    /// <summary>
    /// Receives the control's event calls by implementing CommandButtonEvents.
    /// ClassInterfaceType.None stops the runtime from generating a class interface, so COM callers
    /// reach the object only through the interfaces it implements. The provider sets one delegate
    /// field per sink and leaves the others null, so a sink forwards only the event it was made for
    /// and drops the rest.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class CommandButtonEvents_SinkHelper : CommandButtonEvents
    {
        
        /// <summary>
        /// Handler for Exit. The delegate fields are public so the provider can assign one directly
        /// after Advise; a null field means the matching event is ignored.
        /// </summary>
        public CommandButtonEvents_ExitEventHandler m_ExitDelegate;

        public CommandButtonEvents_EnterEventHandler m_EnterDelegate;

        public CommandButtonEvents_MouseUpEventHandler m_MouseUpDelegate;

        public CommandButtonEvents_MouseMoveEventHandler m_MouseMoveDelegate;

        public CommandButtonEvents_MouseDownEventHandler m_MouseDownDelegate;

        public CommandButtonEvents_KeyUpEventHandler m_KeyUpDelegate;

        public CommandButtonEvents_KeyPressEventHandler m_KeyPressDelegate;

        public CommandButtonEvents_KeyDownEventHandler m_KeyDownDelegate;

        public CommandButtonEvents_ErrorEventHandler m_ErrorDelegate;

        public CommandButtonEvents_DblClickEventHandler m_DblClickDelegate;

        /// <summary>
        /// Set only by add_Click; remove_Click finds this sink by comparing this field with Equals.
        /// </summary>
        public CommandButtonEvents_ClickEventHandler m_ClickDelegate;

        public CommandButtonEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;

        public CommandButtonEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;

        /// <summary>
        /// Registration token returned by Advise for this sink, stored so the provider can pass it
        /// to Unadvise and detach exactly this sink. It stays zero until the provider copies in the
        /// value from Advise.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Passes the Cancel argument to the handler unchanged, with no default or check applied
        /// here.
        /// </summary>
        public void Exit(ReturnBoolean Cancel)
        {
            // This null check turns the sink into a no-op for every event except the one whose
            // delegate the provider assigned.
            if ((m_ExitDelegate != null))
            {
                m_ExitDelegate(Cancel);
            }
        }
        
        public void Enter()
        {
            if ((m_EnterDelegate != null))
            {
                m_EnterDelegate();
            }
        }
        
        /// <summary>
        /// The mouse methods pass Button and Shift as shorts and X and Y as floats to the handler,
        /// with no conversion or scaling in between.
        /// </summary>
        public void MouseUp(short Button, short Shift, float X, float Y)
        {
            if ((m_MouseUpDelegate != null))
            {
                m_MouseUpDelegate(Button, Shift, X, Y);
            }
        }
        
        public void MouseMove(short Button, short Shift, float X, float Y)
        {
            if ((m_MouseMoveDelegate != null))
            {
                m_MouseMoveDelegate(Button, Shift, X, Y);
            }
        }
        
        public void MouseDown(short Button, short Shift, float X, float Y)
        {
            if ((m_MouseDownDelegate != null))
            {
                m_MouseDownDelegate(Button, Shift, X, Y);
            }
        }
        
        /// <summary>
        /// KeyUp and KeyDown take the same argument pair, a ReturnInteger key code and a short
        /// Shift, and forward both as received.
        /// </summary>
        public void KeyUp(ReturnInteger KeyCode, short Shift)
        {
            if ((m_KeyUpDelegate != null))
            {
                m_KeyUpDelegate(KeyCode, Shift);
            }
        }
        
        /// <summary>
        /// KeyAscii arrives as a ReturnInteger rather than a plain number and goes to the handler
        /// as the same argument.
        /// </summary>
        public void KeyPress(ReturnInteger KeyAscii)
        {
            if ((m_KeyPressDelegate != null))
            {
                m_KeyPressDelegate(KeyAscii);
            }
        }
        
        public void KeyDown(ReturnInteger KeyCode, short Shift)
        {
            if ((m_KeyDownDelegate != null))
            {
                m_KeyDownDelegate(KeyCode, Shift);
            }
        }
        
        /// <summary>
        /// All seven error arguments, including the Description and CancelDisplay objects, reach
        /// the handler in their original order.
        /// </summary>
        public void Error(short Number, ReturnString Description, int SCode, string Source, string HelpFile, int HelpContext, ReturnBoolean CancelDisplay)
        {
            if ((m_ErrorDelegate != null))
            {
                m_ErrorDelegate(Number, Description, SCode, Source, HelpFile, HelpContext, CancelDisplay);
            }
        }
        
        public void DblClick(ReturnBoolean Cancel)
        {
            if ((m_DblClickDelegate != null))
            {
                m_DblClickDelegate(Cancel);
            }
        }
        
        public void Click()
        {
            if ((m_ClickDelegate != null))
            {
                m_ClickDelegate();
            }
        }
        
        /// <summary>
        /// The argument order differs from BeforeDragOver. Here Action comes second, while
        /// BeforeDragOver passes State after the coordinates. Each delegate receives the order of
        /// its own event.
        /// </summary>
        public void BeforeDropOrPaste(ReturnBoolean Cancel, fmAction Action, DataObject Data, float X, float Y, ReturnEffect Effect, short Shift)
        {
            if ((m_BeforeDropOrPasteDelegate != null))
            {
                m_BeforeDropOrPasteDelegate(Cancel, Action, Data, X, Y, Effect, Shift);
            }
        }
        
        public void BeforeDragOver(ReturnBoolean Cancel, DataObject Data, float X, float Y, fmDragState State, ReturnEffect Effect, short Shift)
        {
            if ((m_BeforeDragOverDelegate != null))
            {
                m_BeforeDragOverDelegate(Cancel, Data, X, Y, State, Effect, Shift);
            }
        }

        /// <summary>
        /// The constructor is internal, so only code in this assembly, such as the provider,
        /// creates sinks. Each field starts cleared, and the provider fills in the cookie and a
        /// single delegate afterwards.
        /// </summary>
        internal CommandButtonEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ExitDelegate = null;
            m_EnterDelegate = null;
            m_MouseUpDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseDownDelegate = null;
            m_KeyUpDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyDownDelegate = null;
            m_ErrorDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
            m_BeforeDropOrPasteDelegate = null;
            m_BeforeDragOverDelegate = null;
        }
    }
    
    #pragma warning disable 67
    internal sealed partial class CommandButtonEvents_EventProvider : CommandButtonEvents_Event, IDisposable
    {
        
        /// <summary>
        /// The COM object passed to the constructor, cast to the container interface. It is kept
        /// for the provider's lifetime so Init can look up the connection point again after an
        /// earlier release.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// The connection point for the button's event interface. It is null before the first add
        /// and again after the last sink is removed, and that null is what makes an add call run
        /// Init.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Every sink currently advised on m_ConnectionPoint, in the order added. Init creates it
        /// together with the connection point, and it is cleared together with it.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Asks the container for the event connection point and creates an empty sink list. It is
        /// called only from the add methods, inside their lock, while m_ConnectionPoint is null.
        /// </summary>
        void Init()
        {
            UCOMIConnectionPoint pCP = null;
            // FindConnectionPoint takes this Guid, built from sixteen bytes, as the interface id
            // of the connection point to return.
            Guid g = new Guid(new byte[] { 193, 14, 2, 123, 108, 175, 206, 17, 159, 70, 0, 170, 0, 87, 74, 79 });
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new ArrayList();
        }
        
        /// <summary>
        /// Adds an Exit handler by advising a new sink. Adding the same delegate twice creates two
        /// sinks with two cookies, so the handler then runs twice for each Exit event.
        /// </summary>
        public void add_Exit(CommandButtonEvents_ExitEventHandler h)
        {
            // Locking on the provider serializes adds and removes. Init therefore runs once per
            // setup, and the list and connection point are changed by one thread at a time.
            lock (this)
            {
                // Lazy start. The first add, or the first add after the last remove released
                // everything, sets up the connection point and the list.
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                // Advise hands the sink to the control and returns its cookie. The sink joins the
                // list only after Advise returns, so an exception from Advise leaves the list
                // without it.
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                // An event delivered between Advise and this assignment finds a null delegate, and
                // the sink ignores it.
                s.m_ExitDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// Removes the first sink whose Exit delegate equals h, where delegate equality compares
        /// target and method. A handler that was never added, or a call made before any add, leaves
        /// everything as it was.
        /// </summary>
        public void remove_Exit(CommandButtonEvents_ExitEventHandler h)
        {
            lock (this)
            {
                // The count is taken once. The loop ends right after its single RemoveAt, so the
                // list never shrinks while it is being walked. A null list means nothing is
                // advised and gives a count of zero.
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    // Sinks made for other events have a null Exit field and fail the test below.
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_ExitDelegate != null) 
                                && s.m_ExitDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        // cnt is the size before removal, so cnt <= 1 means this was the last
                        // sink. With cnt 3, two sinks remain and the connection point is kept.
                        // With cnt 1, it is released and both fields are cleared, so the next add
                        // calls Init again.
                        if ((cnt <= 1))
                        {
                            // ReleaseComObject drops the runtime wrapper's reference to the
                            // connection point immediately, instead of leaving it to garbage
                            // collection.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Only one sink is removed per call, so a handler added twice needs two
                        // removes.
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Same steps as add_Exit, except that the Enter delegate is assigned, so this sink
        /// forwards only Enter.
        /// </summary>
        public void add_Enter(CommandButtonEvents_EnterEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_EnterDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// Matches on m_EnterDelegate only, so a sink added for any other event is never removed
        /// here.
        /// </summary>
        public void remove_Enter(CommandButtonEvents_EnterEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_EnterDelegate != null) 
                                && s.m_EnterDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// A MouseUp sink also receives every other event from the connection point and ignores
        /// them through its null checks.
        /// </summary>
        public void add_MouseUp(CommandButtonEvents_MouseUpEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_MouseUpDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// cnt counts sinks of every event kind. The connection point is released only when no
        /// handler for any event remains, not when the last MouseUp handler goes.
        /// </summary>
        public void remove_MouseUp(CommandButtonEvents_MouseUpEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_MouseUpDelegate != null) 
                                && s.m_MouseUpDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// The connection point calls each advised sink for every move. With several handlers on
        /// different events, every sink gets the call and all but the MouseMove ones return at
        /// once.
        /// </summary>
        public void add_MouseMove(CommandButtonEvents_MouseMoveEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_MouseMoveDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// Removing a MouseMove handler while other sinks remain only unadvises this one cookie;
        /// the shared connection point stays open.
        /// </summary>
        public void remove_MouseMove(CommandButtonEvents_MouseMoveEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_MouseMoveDelegate != null) 
                                && s.m_MouseMoveDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Same add sequence; the new sink carries only the MouseDown delegate and its own cookie.
        /// </summary>
        public void add_MouseDown(CommandButtonEvents_MouseDownEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_MouseDownDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// If h was added for MouseDown more than once, only the earliest matching sink in list
        /// order is removed by this call.
        /// </summary>
        public void remove_MouseDown(CommandButtonEvents_MouseDownEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_MouseDownDelegate != null) 
                                && s.m_MouseDownDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Adds a KeyUp handler through its own sink, following the same Init-if-needed, Advise,
        /// store-cookie order as the other adds.
        /// </summary>
        public void add_KeyUp(CommandButtonEvents_KeyUpEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_KeyUpDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// The cookie used for Unadvise comes from the sink being removed, so other KeyUp handlers
        /// stay advised.
        /// </summary>
        public void remove_KeyUp(CommandButtonEvents_KeyUpEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_KeyUpDelegate != null) 
                                && s.m_KeyUpDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Each KeyPress handler gets a separate sink, so each receives the same KeyAscii argument
        /// object from the control.
        /// </summary>
        public void add_KeyPress(CommandButtonEvents_KeyPressEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_KeyPressDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// Removes the list entry before calling Unadvise. If Unadvise throws, the sink is already
        /// out of the list and the connection point fields are left as they were.
        /// </summary>
        public void remove_KeyPress(CommandButtonEvents_KeyPressEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_KeyPressDelegate != null) 
                                && s.m_KeyPressDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Same pattern for KeyDown; the delegate is stored only after the cookie.
        /// </summary>
        public void add_KeyDown(CommandButtonEvents_KeyDownEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_KeyDownDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// Matching uses Equals on the stored delegate, so an equal delegate created separately
        /// from the one added still matches.
        /// </summary>
        public void remove_KeyDown(CommandButtonEvents_KeyDownEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_KeyDownDelegate != null) 
                                && s.m_KeyDownDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Advises a sink that forwards only Error, with all seven arguments passed through.
        /// </summary>
        public void add_Error(CommandButtonEvents_ErrorEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_ErrorDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// After the last sink is removed, any later remove finds a null list and a count of zero,
        /// so it does nothing.
        /// </summary>
        public void remove_Error(CommandButtonEvents_ErrorEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_ErrorDelegate != null) 
                                && s.m_ErrorDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Adds a DblClick handler through a new sink advised on the shared connection point.
        /// </summary>
        public void add_DblClick(CommandButtonEvents_DblClickEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_DblClickDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// Walks the list in order and stops at the first DblClick match.
        /// </summary>
        public void remove_DblClick(CommandButtonEvents_DblClickEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_DblClickDelegate != null) 
                                && s.m_DblClickDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Adds a Click handler. Click carries no arguments, and the sink calls the delegate with
        /// none.
        /// </summary>
        public void add_Click(CommandButtonEvents_ClickEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_ClickDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// Sinks for other events keep m_ClickDelegate null and are skipped by the null test before
        /// Equals is called.
        /// </summary>
        public void remove_Click(CommandButtonEvents_ClickEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_ClickDelegate != null) 
                                && s.m_ClickDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Adds a BeforeDropOrPaste handler with the same lazy Init and Advise sequence.
        /// </summary>
        public void add_BeforeDropOrPaste(CommandButtonEvents_BeforeDropOrPasteEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_BeforeDropOrPasteDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// Removes one BeforeDropOrPaste sink, and releases the connection point when it was the
        /// only sink left.
        /// </summary>
        public void remove_BeforeDropOrPaste(CommandButtonEvents_BeforeDropOrPasteEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_BeforeDropOrPasteDelegate != null) 
                                && s.m_BeforeDropOrPasteDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Adds a BeforeDragOver handler. Its sink passes Cancel, Data, coordinates, State, Effect
        /// and Shift in that order.
        /// </summary>
        public void add_BeforeDragOver(CommandButtonEvents_BeforeDragOverEventHandler h)
        {
            lock (this)
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                CommandButtonEvents_SinkHelper s = new CommandButtonEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(s, out cookie);
                s.m_dwCookie =  cookie;
                s.m_BeforeDragOverDelegate = h;
                m_aEventSinkHelpers.Add(s);
            }
        }
        
        /// <summary>
        /// This is the last remove method, with the same release rule: cnt &lt;= 1 before removal
        /// empties the provider.
        /// </summary>
        public void remove_BeforeDragOver(CommandButtonEvents_BeforeDragOverEventHandler h)
        {
            lock (this)
            {
                int cnt = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < cnt); i = (i + 1))
                {
                    CommandButtonEvents_SinkHelper s = ((CommandButtonEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((s.m_BeforeDragOverDelegate != null) 
                                && s.m_BeforeDragOverDelegate.Equals(h)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(s.m_dwCookie);
                        if ((cnt <= 1))
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Casts the given object to the container interface. An object without that interface
        /// makes the cast throw here. No connection is made until the first add.
        /// </summary>
        public CommandButtonEvents_EventProvider(Object container)
            : base()
        {
            // Only the container is stored. The connection point and sink list stay null until an
            // add calls Init.
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Calls this class's Finalize and then GC.SuppressFinalize, so the garbage collector does
        /// not run the finalizer again for this object.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
}

/*
 * Receives the form events of the FormEvents interface and hands each one to a matching public
 * delegate field. A null field makes that event do nothing. The constructor is internal, so only
 * code in the same assembly can create a helper. It starts with every field null, and events reach
 * handlers only once those fields are assigned. Each method reads its field at the moment the
 * event arrives, so reassigning a field changes who gets later events but not one already running.
 */
namespace MSForms {
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None stops COM from generating a class interface, so COM clients see this
    /// object only through the interfaces it implements, here FormEvents.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class FormEvents_SinkHelper: FormEvents {
        /// <summary>
        /// Each delegate field backs exactly one event method of the same name, and null means no
        /// handler. If a field holds a multicast delegate, every handler runs in order. An
        /// exception thrown by a handler passes straight out to the code that raised the event.
        /// </summary>
        public FormEvents_ExitEventHandler m_ExitDelegate;
        public FormEvents_EnterEventHandler m_EnterDelegate;
        public FormEvents_ZoomEventHandler m_ZoomDelegate;
        public FormEvents_ScrollEventHandler m_ScrollDelegate;
        public FormEvents_RemoveControlEventHandler m_RemoveControlDelegate;
        public FormEvents_MouseUpEventHandler m_MouseUpDelegate;
        public FormEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public FormEvents_MouseDownEventHandler m_MouseDownDelegate;
        public FormEvents_LayoutEventHandler m_LayoutDelegate;
        public FormEvents_KeyUpEventHandler m_KeyUpDelegate;
        public FormEvents_KeyPressEventHandler m_KeyPressDelegate;
        public FormEvents_KeyDownEventHandler m_KeyDownDelegate;
        public FormEvents_ErrorEventHandler m_ErrorDelegate;
        public FormEvents_DblClickEventHandler m_DblClickDelegate;
        public FormEvents_ClickEventHandler m_ClickDelegate;
        public FormEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;
        public FormEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;
        public FormEvents_AddControlEventHandler m_AddControlDelegate;
        /// <summary>
        /// The event methods never read or write this field, and the constructor sets it to zero.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// The same Cancel argument the caller passed is handed to the handler, so the handler
        /// works on the caller's object.
        /// </summary>
        public void Exit(ReturnBoolean Cancel) {
            if (m_ExitDelegate != null) {
                m_ExitDelegate(Cancel);
                return;
            }
        }

        public void Enter() {
            if (m_EnterDelegate != null) {
                m_EnterDelegate();
                return;
            }
        }

        /// <summary>
        /// Percent is passed on by ref, so the caller sees a value written by the handler. With no
        /// handler, Percent comes back unchanged. With two handlers, if the first sets it to 150,
        /// the second sees 150 and the caller gets whatever the second leaves.
        /// </summary>
        public void Zoom(ref short Percent) {
            if (m_ZoomDelegate != null) {
                m_ZoomDelegate(ref Percent);
                return;
            }
        }

        /// <summary>
        /// All six arguments are forwarded in the order they arrived. This includes the ActualDx
        /// and ActualDy objects, through which a handler can report results.
        /// </summary>
        public void Scroll(fmScrollAction ActionX, fmScrollAction ActionY, float RequestDx, float RequestDy, ReturnSingle ActualDx, ReturnSingle ActualDy) {
            if (m_ScrollDelegate != null) {
                m_ScrollDelegate(ActionX, ActionY, RequestDx, RequestDy, ActualDx, ActualDy);
                return;
            }
        }

        public void RemoveControl(Control Control) {
            if (m_RemoveControlDelegate != null) {
                m_RemoveControlDelegate(Control);
                return;
            }
        }

        /// <summary>
        /// The three mouse methods share one signature, so each must call its own field. Swapping
        /// them would send, say, MouseUp events to MouseDown handlers without any compile error.
        /// </summary>
        public void MouseUp(short Button, short Shift, float X, float Y) {
            if (m_MouseUpDelegate != null) {
                m_MouseUpDelegate(Button, Shift, X, Y);
                return;
            }
        }

        public void MouseMove(short Button, short Shift, float X, float Y) {
            if (m_MouseMoveDelegate != null) {
                m_MouseMoveDelegate(Button, Shift, X, Y);
                return;
            }
        }

        public void MouseDown(short Button, short Shift, float X, float Y) {
            if (m_MouseDownDelegate != null) {
                m_MouseDownDelegate(Button, Shift, X, Y);
                return;
            }
        }

        public void Layout() {
            if (m_LayoutDelegate != null) {
                m_LayoutDelegate();
                return;
            }
        }

        public void KeyUp(ReturnInteger KeyCode, short Shift) {
            if (m_KeyUpDelegate != null) {
                m_KeyUpDelegate(KeyCode, Shift);
                return;
            }
        }

        public void KeyPress(ReturnInteger KeyAscii) {
            if (m_KeyPressDelegate != null) {
                m_KeyPressDelegate(KeyAscii);
                return;
            }
        }

        public void KeyDown(ReturnInteger KeyCode, short Shift) {
            if (m_KeyDownDelegate != null) {
                m_KeyDownDelegate(KeyCode, Shift);
                return;
            }
        }

        /// <summary>
        /// The seven arguments go to the handler in the same order. Description and CancelDisplay
        /// are passed as the caller's own objects.
        /// </summary>
        public void Error(short Number, ReturnString Description, int SCode, string Source, string HelpFile, int HelpContext, ReturnBoolean CancelDisplay) {
            if (m_ErrorDelegate != null) {
                m_ErrorDelegate(Number, Description, SCode, Source, HelpFile, HelpContext, CancelDisplay);
                return;
            }
        }

        public void DblClick(ReturnBoolean Cancel) {
            if (m_DblClickDelegate != null) {
                m_DblClickDelegate(Cancel);
                return;
            }
        }

        public void Click() {
            if (m_ClickDelegate != null) {
                m_ClickDelegate();
                return;
            }
        }

        /// <summary>
        /// The argument order here differs from BeforeDragOver: Action follows Source, and there is
        /// no drag state. The call must keep the order that the delegate type declares.
        /// </summary>
        public void BeforeDropOrPaste(ReturnBoolean Cancel, Control Source, fmAction Action, DataObject Data, float X, float Y, ReturnEffect Effect, short Shift) {
            if (m_BeforeDropOrPasteDelegate != null) {
                m_BeforeDropOrPasteDelegate(Cancel, Source, Action, Data, X, Y, Effect, Shift);
                return;
            }
        }

        /// <summary>
        /// State comes after Y here, not after Source as Action does in BeforeDropOrPaste.
        /// </summary>
        public void BeforeDragOver(ReturnBoolean Cancel, Control Source, DataObject Data, float X, float Y, fmDragState State, ReturnEffect Effect, short Shift) {
            if (m_BeforeDragOverDelegate != null) {
                m_BeforeDragOverDelegate(Cancel, Source, Data, X, Y, State, Effect, Shift);
                return;
            }
        }

        public void AddControl(Control Control) {
            if (m_AddControlDelegate != null) {
                m_AddControlDelegate(Control);
                return;
            }
        }

        /// <summary>
        /// Setting every field to null and the cookie to zero matches the defaults C# already
        /// gives, so a new helper drops all events until handlers are assigned.
        /// </summary>
        internal FormEvents_SinkHelper() {
            m_dwCookie = 0;
            m_ExitDelegate = null;
            m_EnterDelegate = null;
            m_ZoomDelegate = null;
            m_ScrollDelegate = null;
            m_RemoveControlDelegate = null;
            m_MouseUpDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseDownDelegate = null;
            m_LayoutDelegate = null;
            m_KeyUpDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyDownDelegate = null;
            m_ErrorDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
            m_BeforeDropOrPasteDelegate = null;
            m_BeforeDragOverDelegate = null;
            m_AddControlDelegate = null;
        }
    }
}

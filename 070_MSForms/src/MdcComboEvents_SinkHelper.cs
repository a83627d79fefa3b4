/*
 * Relays the events of a combo-style control to managed handlers: the sealed class implements
 * MdcComboEvents, and each event method checks one public delegate field and, if it is set, calls
 * it with exactly the arguments it was given. Every delegate starts as null, so an event with no
 * handler assigned is silently ignored rather than failing. The fields are public so that other
 * code can assign or clear handlers at any time, and each call reads whatever is stored in the
 * field at that moment.
 */
namespace MSForms
{
    /// <summary>
    /// With ClassInterfaceType.None, COM clients see no generated class interface, only the
    /// interfaces the class implements, here MdcComboEvents.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class MdcComboEvents_SinkHelper : MdcComboEvents
    {
        /// <summary>
        /// There is one handler field per event method below, and each is invoked only by the
        /// method of the same name.
        /// </summary>
        public MdcComboEvents_AfterUpdateEventHandler m_AfterUpdateDelegate;
        public MdcComboEvents_BeforeUpdateEventHandler m_BeforeUpdateDelegate;
        public MdcComboEvents_ExitEventHandler m_ExitDelegate;
        public MdcComboEvents_EnterEventHandler m_EnterDelegate;
        public MdcComboEvents_MouseUpEventHandler m_MouseUpDelegate;
        public MdcComboEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public MdcComboEvents_MouseDownEventHandler m_MouseDownDelegate;
        public MdcComboEvents_KeyUpEventHandler m_KeyUpDelegate;
        public MdcComboEvents_KeyPressEventHandler m_KeyPressDelegate;
        public MdcComboEvents_KeyDownEventHandler m_KeyDownDelegate;
        public MdcComboEvents_ErrorEventHandler m_ErrorDelegate;
        public MdcComboEvents_DropButtonClickEventHandler m_DropButtonClickDelegate;
        public MdcComboEvents_DblClickEventHandler m_DblClickDelegate;
        public MdcComboEvents_ClickEventHandler m_ClickDelegate;
        public MdcComboEvents_ChangeEventHandler m_ChangeDelegate;
        public MdcComboEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;
        public MdcComboEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;
        /// <summary>
        /// Set to zero by the constructor, and no method in this class reads or changes it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// This is the pattern every method follows: a null field makes the call a no-op, and a
        /// non-null field gets the call with no added logic, return value or exception handling, so
        /// any exception the handler throws goes straight back to the caller.
        /// </summary>
        public void AfterUpdate()
        {
            if ((m_AfterUpdateDelegate != null))
            {
                m_AfterUpdateDelegate();
            }
        }

        /// <summary>
        /// The same Cancel object is passed on unchanged, so any value the handler writes into it
        /// is visible to the code that raised the event.
        /// </summary>
        public void BeforeUpdate(ReturnBoolean Cancel)
        {
            if ((m_BeforeUpdateDelegate != null))
            {
                m_BeforeUpdateDelegate(Cancel);
            }
        }

        public void Exit(ReturnBoolean Cancel)
        {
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
        /// Button, Shift and the coordinates are passed through without scaling or translation, so
        /// the handler sees the values exactly as they were delivered.
        /// </summary>
        public void MouseUp(short Button, short Shift, float x, float y)
        {
            if ((m_MouseUpDelegate != null))
            {
                m_MouseUpDelegate(Button, Shift, x, y);
            }
        }

        public void MouseMove(short Button, short Shift, float x, float y)
        {
            if ((m_MouseMoveDelegate != null))
            {
                m_MouseMoveDelegate(Button, Shift, x, y);
            }
        }

        public void MouseDown(short Button, short Shift, float x, float y)
        {
            if ((m_MouseDownDelegate != null))
            {
                m_MouseDownDelegate(Button, Shift, x, y);
            }
        }

        /// <summary>
        /// KeyCode arrives as a ReturnInteger object rather than a plain value, and the handler
        /// receives that same object.
        /// </summary>
        public void KeyUp(ReturnInteger KeyCode, short Shift)
        {
            if ((m_KeyUpDelegate != null))
            {
                m_KeyUpDelegate(KeyCode, Shift);
            }
        }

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
        /// All seven error arguments are forwarded in their original order, including the
        /// Description and CancelDisplay objects, which the handler receives unchanged.
        /// </summary>
        public void Error(short Number, ReturnString Description, int Scode, string Source, string HelpFile, int HelpContext, ReturnBoolean CancelDisplay)
        {
            if ((m_ErrorDelegate != null))
            {
                m_ErrorDelegate(Number, Description, Scode, Source, HelpFile, HelpContext, CancelDisplay);
            }
        }

        public void DropButtonClick()
        {
            if ((m_DropButtonClickDelegate != null))
            {
                m_DropButtonClickDelegate();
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

        public void Change()
        {
            if ((m_ChangeDelegate != null))
            {
                m_ChangeDelegate();
            }
        }

        /// <summary>
        /// Cancel, Data and Effect are passed on as the same objects, so a handler that changes
        /// them changes what the caller sees.
        /// </summary>
        public void BeforeDropOrPaste(ReturnBoolean Cancel, fmAction Action, DataObject Data, float x, float y, ReturnEffect Effect, short Shift)
        {
            if ((m_BeforeDropOrPasteDelegate != null))
            {
                m_BeforeDropOrPasteDelegate(Cancel, Action, Data, x, y, Effect, Shift);
            }
        }

        public void BeforeDragOver(ReturnBoolean Cancel, DataObject Data, float x, float y, fmDragState State, ReturnEffect Effect, short Shift)
        {
            if ((m_BeforeDragOverDelegate != null))
            {
                m_BeforeDragOverDelegate(Cancel, Data, x, y, State, Effect, Shift);
            }
        }

        /// <summary>
        /// Being internal, only code in this assembly can create a sink. The assignments below only
        /// repeat the default field values, leaving every event unhandled until a delegate is
        /// assigned.
        /// </summary>
        internal MdcComboEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_AfterUpdateDelegate = null;
            this.m_BeforeUpdateDelegate = null;
            this.m_ExitDelegate = null;
            this.m_EnterDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_ErrorDelegate = null;
            this.m_DropButtonClickDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
            this.m_ChangeDelegate = null;
            this.m_BeforeDropOrPasteDelegate = null;
            this.m_BeforeDragOverDelegate = null;
        }
    }
}

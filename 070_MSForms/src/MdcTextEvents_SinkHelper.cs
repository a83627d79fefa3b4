/*
 * Receives text-control event calls through the MdcTextEvents interface and passes each one on to
 * a matching delegate field, so managed handlers can react to them. Every interface method checks
 * its own delegate first. When that delegate is null the call returns without doing anything; when
 * it is set, the delegate runs with the arguments exactly as received. The delegates and the
 * integer cookie are public fields, so code elsewhere can assign them. The internal constructor
 * starts every delegate at null and the cookie at zero.
 */
using System.Runtime.InteropServices;

namespace MSForms
{
    /// <summary>
    /// With ClassInterfaceType.None, COM interop generates no class interface for this type, so COM
    /// callers reach it only through the interfaces it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class MdcTextEvents_SinkHelper : MSForms.MdcTextEvents
    {
        /// <summary>
        /// There is one delegate per event, and a null field means that event is dropped. A
        /// delegate holding several combined handlers runs each of them in turn. An exception from
        /// any handler leaves through the sink method to whoever raised the event.
        /// </summary>
        public MdcTextEvents_AfterUpdateEventHandler m_AfterUpdateDelegate;
        public MdcTextEvents_BeforeUpdateEventHandler m_BeforeUpdateDelegate;
        public MdcTextEvents_ExitEventHandler m_ExitDelegate;
        public MdcTextEvents_EnterEventHandler m_EnterDelegate;
        public MdcTextEvents_MouseUpEventHandler m_MouseUpDelegate;
        public MdcTextEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public MdcTextEvents_MouseDownEventHandler m_MouseDownDelegate;
        public MdcTextEvents_KeyUpEventHandler m_KeyUpDelegate;
        public MdcTextEvents_KeyPressEventHandler m_KeyPressDelegate;
        public MdcTextEvents_KeyDownEventHandler m_KeyDownDelegate;
        public MdcTextEvents_ErrorEventHandler m_ErrorDelegate;
        public MdcTextEvents_DropButtonClickEventHandler m_DropButtonClickDelegate;
        public MdcTextEvents_DblClickEventHandler m_DblClickDelegate;
        public MdcTextEvents_ChangeEventHandler m_ChangeDelegate;
        public MdcTextEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;
        public MdcTextEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;
        public int m_dwCookie;

        /// <summary>
        /// Checking for null first keeps an event that has no subscriber from throwing a
        /// NullReferenceException.
        /// </summary>
        public void AfterUpdate()
        {
            if (m_AfterUpdateDelegate != null)
            {
                m_AfterUpdateDelegate();
                return;
            }
        }

        /// <summary>
        /// The ReturnBoolean argument goes to the handler unchanged, and this method supplies no
        /// value of its own.
        /// </summary>
        public void BeforeUpdate(MSForms.ReturnBoolean a)
        {
            if (m_BeforeUpdateDelegate != null)
            {
                m_BeforeUpdateDelegate(a);
                return;
            }
        }

        public void Exit(MSForms.ReturnBoolean a)
        {
            if (m_ExitDelegate != null)
            {
                m_ExitDelegate(a);
                return;
            }
        }

        public void Enter()
        {
            if (m_EnterDelegate != null)
            {
                m_EnterDelegate();
                return;
            }
        }

        /// <summary>
        /// The two short values and two float values are forwarded in the same order, with no
        /// conversion or range check here.
        /// </summary>
        public void MouseUp(short a, short b, float c, float d)
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(a, b, c, d);
                return;
            }
        }

        public void MouseMove(short a, short b, float c, float d)
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate(a, b, c, d);
                return;
            }
        }

        public void MouseDown(short a, short b, float c, float d)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(a, b, c, d);
                return;
            }
        }

        /// <summary>
        /// KeyUp and KeyDown both pass the ReturnInteger object and the short value straight to
        /// their handlers, in the order received.
        /// </summary>
        public void KeyUp(MSForms.ReturnInteger a, short b)
        {
            if (m_KeyUpDelegate != null)
            {
                m_KeyUpDelegate(a, b);
                return;
            }
        }

        public void KeyPress(MSForms.ReturnInteger a)
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate(a);
                return;
            }
        }

        public void KeyDown(MSForms.ReturnInteger a, short b)
        {
            if (m_KeyDownDelegate != null)
            {
                m_KeyDownDelegate(a, b);
                return;
            }
        }

        /// <summary>
        /// All seven error arguments are forwarded by position, so a handler sees them in exactly
        /// the order the event supplied them.
        /// </summary>
        public void Error(short a, MSForms.ReturnString b, int c, string d, string e, int f, MSForms.ReturnBoolean g)
        {
            if (m_ErrorDelegate != null)
            {
                m_ErrorDelegate(a, b, c, d, e, f, g);
                return;
            }
        }

        public void DropButtonClick()
        {
            if (m_DropButtonClickDelegate != null)
            {
                m_DropButtonClickDelegate();
                return;
            }
        }

        public void DblClick(MSForms.ReturnBoolean a)
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate(a);
                return;
            }
        }

        public void Change()
        {
            if (m_ChangeDelegate != null)
            {
                m_ChangeDelegate();
                return;
            }
        }

        /// <summary>
        /// As with BeforeDragOver below, all seven arguments, including the DataObject and
        /// ReturnEffect, pass through untouched. With no handler set, the call simply returns.
        /// </summary>
        public void BeforeDropOrPaste(MSForms.ReturnBoolean a, MSForms.fmAction b, MSForms.DataObject c, float d, float e, MSForms.ReturnEffect f, short g)
        {
            if (m_BeforeDropOrPasteDelegate != null)
            {
                m_BeforeDropOrPasteDelegate(a, b, c, d, e, f, g);
                return;
            }
        }

        public void BeforeDragOver(MSForms.ReturnBoolean a, MSForms.DataObject b, float c, float d, MSForms.fmDragState e, MSForms.ReturnEffect f, short g)
        {
            if (m_BeforeDragOverDelegate != null)
            {
                m_BeforeDragOverDelegate(a, b, c, d, e, f, g);
                return;
            }
        }

        /// <summary>
        /// Because the constructor is internal, only code in the same assembly can create a sink.
        /// Any event that arrives before a delegate is assigned is ignored.
        /// </summary>
        internal MdcTextEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_AfterUpdateDelegate = null;
            m_BeforeUpdateDelegate = null;
            m_ExitDelegate = null;
            m_EnterDelegate = null;
            m_MouseUpDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseDownDelegate = null;
            m_KeyUpDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyDownDelegate = null;
            m_ErrorDelegate = null;
            m_DropButtonClickDelegate = null;
            m_DblClickDelegate = null;
            m_ChangeDelegate = null;
            m_BeforeDropOrPasteDelegate = null;
            m_BeforeDragOverDelegate = null;
        }
    }
}

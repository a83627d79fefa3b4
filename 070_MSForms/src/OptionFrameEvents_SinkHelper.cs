/*
 * Forwards each OptionFrameEvents callback to a matching public delegate field, so the sealed
 * class can serve as an implementation of that interface while the real handling lives in whatever
 * delegates are assigned. Every interface method follows the same pattern. If its delegate field
 * is null, the call returns and does nothing. Otherwise the delegate runs with the arguments
 * passed through unchanged. The internal constructor clears all eighteen delegates and the cookie,
 * so a new instance ignores every event until fields are assigned.
 */
using System.Runtime.InteropServices;

namespace MSForms
{

    /// <summary>
    /// ClassInterfaceType.None stops COM interop from generating a class interface, so COM callers
    /// see only the members of the implemented OptionFrameEvents interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class OptionFrameEvents_SinkHelper
        : OptionFrameEvents
    {

        /// <summary>
        /// Each delegate field pairs with exactly one interface method of the same event name. The
        /// fields are public and plain, so any code holding the instance can assign, combine or
        /// replace a handler. Assigning null turns that event back into a no-op.
        /// </summary>
        public OptionFrameEvents_ExitEventHandler m_ExitDelegate;

        public OptionFrameEvents_EnterEventHandler m_EnterDelegate;

        public OptionFrameEvents_ZoomEventHandler m_ZoomDelegate;

        public OptionFrameEvents_ScrollEventHandler m_ScrollDelegate;

        public OptionFrameEvents_RemoveControlEventHandler m_RemoveControlDelegate;

        public OptionFrameEvents_MouseUpEventHandler m_MouseUpDelegate;

        public OptionFrameEvents_MouseMoveEventHandler m_MouseMoveDelegate;

        public OptionFrameEvents_MouseDownEventHandler m_MouseDownDelegate;

        public OptionFrameEvents_LayoutEventHandler m_LayoutDelegate;

        public OptionFrameEvents_KeyUpEventHandler m_KeyUpDelegate;

        public OptionFrameEvents_KeyPressEventHandler m_KeyPressDelegate;

        public OptionFrameEvents_KeyDownEventHandler m_KeyDownDelegate;

        public OptionFrameEvents_ErrorEventHandler m_ErrorDelegate;

        public OptionFrameEvents_DblClickEventHandler m_DblClickDelegate;

        public OptionFrameEvents_ClickEventHandler m_ClickDelegate;

        public OptionFrameEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;

        public OptionFrameEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;

        public OptionFrameEvents_AddControlEventHandler m_AddControlDelegate;

        /// <summary>
        /// The constructor sets this to zero, and no method in the class reads or changes it
        /// afterwards.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// The cancel object is handed to the handler as the same reference, so any change the
        /// handler makes through it is visible to the caller.
        /// </summary>
        public void Exit(ReturnBoolean cancel)
        {
            if ((this.m_ExitDelegate != null))
            {
                this.m_ExitDelegate(cancel);
                return;
            }
        }

        public void Enter()
        {
            if ((this.m_EnterDelegate != null))
            {
                this.m_EnterDelegate();
                return;
            }
        }

        /// <summary>
        /// percent is passed by ref all the way through. A handler that assigns it, for example
        /// changing 100 to 50, changes the caller's variable. With no handler, the caller's value
        /// is left as it was.
        /// </summary>
        public void Zoom(ref short percent)
        {
            if ((this.m_ZoomDelegate != null))
            {
                this.m_ZoomDelegate(ref percent);
                return;
            }
        }

        /// <summary>
        /// All six arguments are forwarded in their original order. The two ReturnSingle objects go
        /// to the handler as the same references the caller supplied.
        /// </summary>
        public void Scroll(fmScrollAction actionX, fmScrollAction actionY, float requestDx, float requestDy, ReturnSingle actualDx, ReturnSingle actualDy)
        {
            if ((this.m_ScrollDelegate != null))
            {
                this.m_ScrollDelegate(actionX, actionY, requestDx, requestDy, actualDx, actualDy);
                return;
            }
        }

        public void RemoveControl(Control control)
        {
            if ((this.m_RemoveControlDelegate != null))
            {
                this.m_RemoveControlDelegate(control);
                return;
            }
        }

        /// <summary>
        /// MouseMove and MouseDown below use the same four-argument shape and forwarding. Each of
        /// the three has its own field, so setting one does not affect the others.
        /// </summary>
        public void MouseUp(short button, short shift, float x, float y)
        {
            if ((this.m_MouseUpDelegate != null))
            {
                this.m_MouseUpDelegate(button, shift, x, y);
                return;
            }
        }

        public void MouseMove(short button, short shift, float x, float y)
        {
            if ((this.m_MouseMoveDelegate != null))
            {
                this.m_MouseMoveDelegate(button, shift, x, y);
                return;
            }
        }

        public void MouseDown(short button, short shift, float x, float y)
        {
            if ((this.m_MouseDownDelegate != null))
            {
                this.m_MouseDownDelegate(button, shift, x, y);
                return;
            }
        }

        public void Layout()
        {
            if ((this.m_LayoutDelegate != null))
            {
                this.m_LayoutDelegate();
                return;
            }
        }

        /// <summary>
        /// KeyDown uses the identical pair of arguments. KeyPress receives only the ReturnInteger.
        /// </summary>
        public void KeyUp(ReturnInteger keyCode, short shift)
        {
            if ((this.m_KeyUpDelegate != null))
            {
                this.m_KeyUpDelegate(keyCode, shift);
                return;
            }
        }

        public void KeyPress(ReturnInteger keyAscii)
        {
            if ((this.m_KeyPressDelegate != null))
            {
                this.m_KeyPressDelegate(keyAscii);
                return;
            }
        }

        public void KeyDown(ReturnInteger keyCode, short shift)
        {
            if ((this.m_KeyDownDelegate != null))
            {
                this.m_KeyDownDelegate(keyCode, shift);
                return;
            }
        }

        /// <summary>
        /// If the delegate is multicast, its targets run in order. An exception thrown by one of
        /// them propagates to the caller of Error, and later targets are skipped. The same applies
        /// to every forwarding method here.
        /// </summary>
        public void Error(short number, ReturnString description, int scode, string source, string helpFile, int helpContext, ReturnBoolean cancelDisplay)
        {
            if ((this.m_ErrorDelegate != null))
            {
                this.m_ErrorDelegate(number, description, scode, source, helpFile, helpContext, cancelDisplay);
                return;
            }
        }

        public void DblClick(ReturnBoolean cancel)
        {
            if ((this.m_DblClickDelegate != null))
            {
                this.m_DblClickDelegate(cancel);
                return;
            }
        }

        public void Click()
        {
            if ((this.m_ClickDelegate != null))
            {
                this.m_ClickDelegate();
                return;
            }
        }

        /// <summary>
        /// All eight arguments reach the handler in the interface's order, including cancel and
        /// effect, which come first and seventh.
        /// </summary>
        public void BeforeDropOrPaste(ReturnBoolean cancel, Control control, fmAction action, DataObject data, float x, float y, ReturnEffect effect, short shift)
        {
            if ((this.m_BeforeDropOrPasteDelegate != null))
            {
                this.m_BeforeDropOrPasteDelegate(cancel, control, action, data, x, y, effect, shift);
                return;
            }
        }

        /// <summary>
        /// Unlike BeforeDropOrPaste, this signature has no fmAction; instead, dragState sits
        /// between y and effect.
        /// </summary>
        public void BeforeDragOver(ReturnBoolean cancel, Control control, DataObject data, float x, float y, fmDragState dragState, ReturnEffect effect, short shift)
        {
            if ((this.m_BeforeDragOverDelegate != null))
            {
                this.m_BeforeDragOverDelegate(cancel, control, data, x, y, dragState, effect, shift);
                return;
            }
        }

        /// <summary>
        /// This mirrors RemoveControl: one Control argument is forwarded, and nothing happens when
        /// no handler is set.
        /// </summary>
        public void AddControl(Control control)
        {
            if ((this.m_AddControlDelegate != null))
            {
                this.m_AddControlDelegate(control);
                return;
            }
        }

        /// <summary>
        /// Only code in the same assembly can create an instance, because the constructor is
        /// internal. The explicit assignments restate the default values of the fields.
        /// </summary>
        internal OptionFrameEvents_SinkHelper()
            : 
                base()
        {
            this.m_dwCookie = 0;
            this.m_ExitDelegate = null;
            this.m_EnterDelegate = null;
            this.m_ZoomDelegate = null;
            this.m_ScrollDelegate = null;
            this.m_RemoveControlDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_LayoutDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_ErrorDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
            this.m_BeforeDropOrPasteDelegate = null;
            this.m_BeforeDragOverDelegate = null;
            this.m_AddControlDelegate = null;
        }
    }
}

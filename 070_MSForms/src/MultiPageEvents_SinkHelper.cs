/*
 * Receives multi-page control events through the MultiPageEvents interface and forwards each one
 * to a matching public delegate field. Each interface method checks its own delegate and calls it
 * with the arguments unchanged, so an event with no assigned handler is dropped with no effect.
 * The delegates and the cookie start empty through the internal constructor. Code in the assembly
 * creates the sink and sets handlers by writing the fields directly.
 */
namespace MSForms;

/// <summary>
/// With ClassInterfaceType.None no class interface is generated for COM, so callers reach this
/// object only through the interfaces it implements, here MultiPageEvents.
/// </summary>
[global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
public sealed class MultiPageEvents_SinkHelper : MultiPageEvents
{
    /// <summary>
    /// There is one delegate per interface method. The fields are public and can be combined with
    /// +=. When several handlers are combined, each runs in order, and an exception from one stops
    /// the rest and propagates to whoever raised the event.
    /// </summary>
    public MultiPageEvents_ExitEventHandler m_ExitDelegate;
    public MultiPageEvents_EnterEventHandler m_EnterDelegate;
    public MultiPageEvents_ZoomEventHandler m_ZoomDelegate;
    public MultiPageEvents_ScrollEventHandler m_ScrollDelegate;
    public MultiPageEvents_RemoveControlEventHandler m_RemoveControlDelegate;
    public MultiPageEvents_MouseUpEventHandler m_MouseUpDelegate;
    public MultiPageEvents_MouseMoveEventHandler m_MouseMoveDelegate;
    public MultiPageEvents_MouseDownEventHandler m_MouseDownDelegate;
    public MultiPageEvents_LayoutEventHandler m_LayoutDelegate;
    public MultiPageEvents_KeyUpEventHandler m_KeyUpDelegate;
    public MultiPageEvents_KeyPressEventHandler m_KeyPressDelegate;
    public MultiPageEvents_KeyDownEventHandler m_KeyDownDelegate;
    public MultiPageEvents_ErrorEventHandler m_ErrorDelegate;
    public MultiPageEvents_DblClickEventHandler m_DblClickDelegate;
    public MultiPageEvents_ClickEventHandler m_ClickDelegate;
    public MultiPageEvents_ChangeEventHandler m_ChangeDelegate;
    public MultiPageEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;
    public MultiPageEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;
    public MultiPageEvents_AddControlEventHandler m_AddControlDelegate;

    /// <summary>
    /// Starts at zero in the constructor and is neither read nor written by any other member of
    /// this class.
    /// </summary>
    public int m_dwCookie;

    public void Exit(ReturnBoolean a)
    {
        // Every forwarding method has this shape: the null check keeps an event with no handler
        // from throwing NullReferenceException, and the method then does nothing.
        if (this.m_ExitDelegate != null)
        {
            this.m_ExitDelegate(a);
        }
    }

    public void Enter()
    {
        if (this.m_EnterDelegate != null)
        {
            this.m_EnterDelegate();
        }
    }

    /// <summary>
    /// b is passed by ref, so a value the handler stores into it is written back to the caller's
    /// variable when the handler returns; with no handler, b keeps its incoming value.
    /// </summary>
    public void Zoom(int a, ref short b)
    {
        if (m_ZoomDelegate != null)
        {
            m_ZoomDelegate(a, ref b);
        }
    }

    public void Scroll(int a, fmScrollAction b, fmScrollAction c, float d, float e, ReturnSingle f, ReturnSingle g)
    {
        if (this.m_ScrollDelegate != null)
        {
            this.m_ScrollDelegate(a, b, c, d, e, f, g);
        }
    }

    public void RemoveControl(int a, Control b)
    {
        if (m_RemoveControlDelegate != null)
        {
            m_RemoveControlDelegate(a, b);
        }
    }

    public void MouseUp(int a, short b, short c, float d, float e)
    {
        if (m_MouseUpDelegate != null)
        {
            m_MouseUpDelegate(a, b, c, d, e);
        }
    }

    public void MouseMove(int a, short b, short c, float d, float e)
    {
        if (this.m_MouseMoveDelegate != null)
        {
            this.m_MouseMoveDelegate(a, b, c, d, e);
        }
    }

    public void MouseDown(int a, short b, short c, float d, float e)
    {
        if (m_MouseDownDelegate != null)
        {
            m_MouseDownDelegate(a, b, c, d, e);
        }
    }

    public void Layout(int a)
    {
        if (m_LayoutDelegate != null)
        {
            m_LayoutDelegate(a);
        }
    }

    public void KeyUp(ReturnInteger a, short b)
    {
        if (this.m_KeyUpDelegate != null)
        {
            this.m_KeyUpDelegate(a, b);
        }
    }

    public void KeyPress(ReturnInteger a)
    {
        if (this.m_KeyPressDelegate != null)
        {
            this.m_KeyPressDelegate(a);
        }
    }

    public void KeyDown(ReturnInteger a, short b)
    {
        if (this.m_KeyDownDelegate != null)
        {
            this.m_KeyDownDelegate(a, b);
        }
    }

    public void Error(int a, short b, ReturnString c, int d, string e, string f, int g, ReturnBoolean h)
    {
        if (this.m_ErrorDelegate != null)
        {
            this.m_ErrorDelegate(a, b, c, d, e, f, g, h);
        }
    }

    public void DblClick(int a, ReturnBoolean b)
    {
        if (this.m_DblClickDelegate != null)
        {
            this.m_DblClickDelegate(a, b);
        }
    }

    public void Click(int a)
    {
        if (this.m_ClickDelegate != null)
        {
            this.m_ClickDelegate(a);
        }
    }

    public void Change()
    {
        if (this.m_ChangeDelegate != null)
        {
            this.m_ChangeDelegate();
        }
    }

    /// <summary>
    /// The arguments go to the delegate by position in the order received, so any change to the
    /// parameter order here must be matched in the delegate type.
    /// </summary>
    public void BeforeDropOrPaste(int a, ReturnBoolean b, Control c, fmAction d, DataObject e, float f, float g, ReturnEffect h, short i)
    {
        if (this.m_BeforeDropOrPasteDelegate != null)
        {
            this.m_BeforeDropOrPasteDelegate(a, b, c, d, e, f, g, h, i);
        }
    }

    public void BeforeDragOver(int a, ReturnBoolean b, Control c, DataObject d, float e, float f, fmDragState g, ReturnEffect h, short i)
    {
        if (this.m_BeforeDragOverDelegate != null)
        {
            this.m_BeforeDragOverDelegate(a, b, c, d, e, f, g, h, i);
        }
    }

    public void AddControl(int a, Control b)
    {
        if (this.m_AddControlDelegate != null)
        {
            this.m_AddControlDelegate(a, b);
        }
    }

    /// <summary>
    /// Internal, so only code in this assembly can create a sink. The explicit assignments give the
    /// values the fields would default to anyway, leaving every event unhandled until a delegate is
    /// set.
    /// </summary>
    internal MultiPageEvents_SinkHelper()
    {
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
        m_ChangeDelegate = null;
        m_BeforeDropOrPasteDelegate = null;
        m_BeforeDragOverDelegate = null;
        m_AddControlDelegate = null;
    }
}

/*
 * Receives MdcOptionButtonEvents calls through the interface it implements and hands each one to
 * the delegate field named for that event. Events whose field is null are dropped without effect.
 * The internal constructor starts every field at null and the cookie at zero. Any code holding the
 * instance can then assign the public fields, and each interface method reads its own field at the
 * moment it is called.
 */
using System.Runtime.InteropServices ;

namespace MSForms {
#region Event Sink Helper Class for MdcOptionButtonEvents
/// <summary>
/// With ClassInterfaceType.None, COM sees this class only through the interfaces it implements, not
/// through a generated class interface.
/// </summary>
[ClassInterface(ClassInterfaceType.None)]
public sealed class MdcOptionButtonEvents_SinkHelper : MdcOptionButtonEvents
    {
    // Tracking Cookie
    public int m_dwCookie ;

    // Event Delegates Storage
    public MdcOptionButtonEvents_AfterUpdateEventHandler m_AfterUpdateDelegate ;
    /// <summary>
    /// There is one field per interface method. A field holding a combined delegate invokes each of
    /// its targets in order.
    /// </summary>
    public MdcOptionButtonEvents_BeforeUpdateEventHandler m_BeforeUpdateDelegate ;
    public MdcOptionButtonEvents_ExitEventHandler m_ExitDelegate ;
    public MdcOptionButtonEvents_EnterEventHandler m_EnterDelegate ;
    public MdcOptionButtonEvents_MouseUpEventHandler m_MouseUpDelegate ;
    public MdcOptionButtonEvents_MouseMoveEventHandler m_MouseMoveDelegate ;
    public MdcOptionButtonEvents_MouseDownEventHandler m_MouseDownDelegate ;
    public MdcOptionButtonEvents_KeyUpEventHandler m_KeyUpDelegate ;
    public MdcOptionButtonEvents_KeyPressEventHandler m_KeyPressDelegate ;
    public MdcOptionButtonEvents_KeyDownEventHandler m_KeyDownDelegate ;
    public MdcOptionButtonEvents_ErrorEventHandler m_ErrorDelegate ;
    public MdcOptionButtonEvents_DblClickEventHandler m_DblClickDelegate ;
    public MdcOptionButtonEvents_ClickEventHandler m_ClickDelegate ;
    public MdcOptionButtonEvents_ChangeEventHandler m_ChangeDelegate ;
    public MdcOptionButtonEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate ;
    public MdcOptionButtonEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate ;

    // Constructor
    internal MdcOptionButtonEvents_SinkHelper ()
        {
        // C# already zeroes and nulls fields, so these assignments only spell out the starting
        // state.
        m_dwCookie = 0 ;
        m_AfterUpdateDelegate = null ;
        m_BeforeUpdateDelegate = null ;
        m_ExitDelegate = null ;
        m_EnterDelegate = null ;
        m_MouseUpDelegate = null ;
        m_MouseMoveDelegate = null ;
        m_MouseDownDelegate = null ;
        m_KeyUpDelegate = null ;
        m_KeyPressDelegate = null ;
        m_KeyDownDelegate = null ;
        m_ErrorDelegate = null ;
        m_DblClickDelegate = null ;
        m_ClickDelegate = null ;
        m_ChangeDelegate = null ;
        m_BeforeDropOrPasteDelegate = null ;
        m_BeforeDragOverDelegate = null ;
        }

    // MdcOptionButtonEvents Interface

    public void AfterUpdate ()
        {
        // Every handler follows this guard. An event with no subscriber is ignored, whereas
        // invoking a null delegate would throw NullReferenceException.
        if( m_AfterUpdateDelegate != null )
            m_AfterUpdateDelegate() ;
        }

    /// <summary>
    /// Arguments go to the delegate unchanged and in the order they arrived.
    /// </summary>
    public void BeforeUpdate (ReturnBoolean a)
        {
        if( m_BeforeUpdateDelegate != null )
            m_BeforeUpdateDelegate(a) ;
        }

    public void Exit (ReturnBoolean a)
        {
        if( m_ExitDelegate != null )
            m_ExitDelegate(a) ;
        }

    public void Enter ()
        {
        if( m_EnterDelegate != null )
            m_EnterDelegate() ;
        }

    /// <summary>
    /// MouseUp, MouseMove and MouseDown share one shape, two shorts then two floats, forwarded as
    /// a, b, c, d.
    /// </summary>
    public void MouseUp (short a, short b, float c, float d)
        {
        if( m_MouseUpDelegate != null )
            m_MouseUpDelegate(a,b,c,d) ;
        }

    public void MouseMove (short a, short b, float c, float d)
        {
        if( m_MouseMoveDelegate != null )
            m_MouseMoveDelegate(a,b,c,d) ;
        }

    public void MouseDown (short a, short b, float c, float d)
        {
        if( m_MouseDownDelegate != null )
            m_MouseDownDelegate(a,b,c,d) ;
        }

    /// <summary>
    /// KeyUp and KeyDown forward two arguments, but KeyPress forwards only one.
    /// </summary>
    public void KeyUp (ReturnInteger a, short b)
        {
        if( m_KeyUpDelegate != null )
            m_KeyUpDelegate(a,b) ;
        }

    public void KeyPress (ReturnInteger a)
        {
        if( m_KeyPressDelegate != null )
            m_KeyPressDelegate(a) ;
        }

    public void KeyDown (ReturnInteger a, short b)
        {
        if( m_KeyDownDelegate != null )
            m_KeyDownDelegate(a,b) ;
        }

    /// <summary>
    /// Forwarding here is purely by position. Since c and f are both ints and d and e both strings,
    /// a reordering would swap values without a compile error.
    /// </summary>
    public void Error (short a, ReturnString b, int c, string d, string e, int f, ReturnBoolean g)
        {
        if( m_ErrorDelegate != null )
            m_ErrorDelegate(a,b,c,d,e,f,g) ;
        }

    public void DblClick (ReturnBoolean a)
        {
        if( m_DblClickDelegate != null )
            m_DblClickDelegate(a) ;
        }

    public void Click ()
        {
        if( m_ClickDelegate != null )
            m_ClickDelegate() ;
        }

    public void Change ()
        {
        if( m_ChangeDelegate != null )
            m_ChangeDelegate() ;
        }

    /// <summary>
    /// DataObject is the third argument here but the second in BeforeDragOver, so the two delegate
    /// types are not interchangeable.
    /// </summary>
    public void BeforeDropOrPaste (ReturnBoolean a, fmAction b, DataObject c, float d, float e, ReturnEffect f, short g)
        {
        if( m_BeforeDropOrPasteDelegate != null )
            m_BeforeDropOrPasteDelegate(a,b,c,d,e,f,g) ;
        }

    /// <summary>
    /// The fmDragState argument sits fifth, where BeforeDropOrPaste has a float.
    /// </summary>
    public void BeforeDragOver (ReturnBoolean a, DataObject b, float c, float d, fmDragState e, ReturnEffect f, short g)
        {
        if( m_BeforeDragOverDelegate != null )
            m_BeforeDragOverDelegate(a,b,c,d,e,f,g) ;
        }

  }
#endregion

//************************************************************************
// End of "MdcOptionButtonEvents_SinkHelper" Implementation
//************************************************************************
}

/*
 * Declares the .NET side of an ActiveX edit control. It consists of the dual IMSREdit interface
 * with a Font setter, the creatable AMSREditClass, the IDispatch event interface the control
 * fires, and one delegate type per event. When the control raises an event, it calls the sink
 * helper through _IMSREditcontrolEvents by dispatch id. The helper reads the matching m_…Delegate
 * field and invokes it only if it is set, so managed code hears an event only after a delegate is
 * stored there. The key events pass their codes by ref, so a value changed by a handler travels
 * back to the control.
 */
namespace MSRTEDITLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// The delegate for the MSRTEDITLib.IMSREditcontrolEvents.Change event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IMSREditcontrolEvents_ChangeEventHandler();

    /// <summary>
    /// The delegate for the MSRTEDITLib.IMSREditcontrolEvents.Click event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IMSREditcontrolEvents_ClickEventHandler();

    /// <summary>
    /// The delegate for the MSRTEDITLib.IMSREditcontrolEvents.DblClick event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IMSREditcontrolEvents_DblClickEventHandler();

    /// <summary>
    /// The delegate for the MSRTEDITLib.IMSREditcontrolEvents.KeyDown event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IMSREditcontrolEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

    /// <summary>
    /// The delegate for the MSRTEDITLib.IMSREditcontrolEvents.KeyPress event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IMSREditcontrolEvents_KeyPressEventHandler(ref short KeyAscii);

    /// <summary>
    /// The delegate for the MSRTEDITLib.IMSREditcontrolEvents.KeyUp event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IMSREditcontrolEvents_KeyUpEventHandler(ref short KeyCode, short Shift);

    /// <summary>
    /// The delegate for the MSRTEDITLib.IMSREditcontrolEvents.MouseDown event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IMSREditcontrolEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// The delegate for the MSRTEDITLib.IMSREditcontrolEvents.MouseMove event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IMSREditcontrolEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// The delegate for the MSRTEDITLib.IMSREditcontrolEvents.MouseUp event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IMSREditcontrolEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// IMSREdit is a dual, non-extensible interface identified by its Guid, and the runtime binds
    /// to the control through that id, so it has to match the id the control registers.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual), Guid("2F7FC18D-292B-11D2-A795-DFAA798E9148")]
    public interface IMSREdit
    {
        /// <summary>
        /// Hands the control an IFontDisp under dispid -512, the OLE stock Font property;
        /// InternalCall means the runtime routes the call to the COM object rather than to a
        /// managed body.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-512)]
        void let_Font([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);
    }

    /// <summary>
    /// Coclass the runtime may create (FCanCreate) under this Guid; ComSourceInterfaces names the
    /// outgoing event interface as a null-separated list ended by a double null, which lets the
    /// runtime tie the events below to that interface.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("MSRTEDITLib._IMSREditcontrolEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("2F7FC18E-292B-11D2-A795-DFAA798E9148")]
    public class AMSREditClass : IMSREdit, AMSREdit, _IMSREditcontrolEvents_Event
    {
        /// <summary>
        /// Same Font setter as on IMSREdit, exposed on the class so callers need no cast; it is
        /// extern and carries the same dispid -512.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-512)]
        public virtual extern void let_Font([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        /// <summary>
        /// These events are extern, so their add and remove bodies come from the runtime for this
        /// imported class; each one matches one method of _IMSREditcontrolEvents.
        /// </summary>
        public virtual extern event _IMSREditcontrolEvents_ClickEventHandler Click;
        public virtual extern event _IMSREditcontrolEvents_DblClickEventHandler DblClick;
        public virtual extern event _IMSREditcontrolEvents_KeyDownEventHandler KeyDown;
        public virtual extern event _IMSREditcontrolEvents_KeyPressEventHandler KeyPress;
        public virtual extern event _IMSREditcontrolEvents_KeyUpEventHandler KeyUp;
        public virtual extern event _IMSREditcontrolEvents_MouseDownEventHandler MouseDown;
        public virtual extern event _IMSREditcontrolEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event _IMSREditcontrolEvents_MouseUpEventHandler MouseUp;
        /// <summary>
        /// Change is listed last here, and in the event interface it uses dispid 1 rather than a
        /// stock event id.
        /// </summary>
        public virtual extern event _IMSREditcontrolEvents_ChangeEventHandler Change;
    }

    /// <summary>
    /// Outgoing interface the control calls; being IDispatch-only, calls arrive through Invoke by
    /// dispid, so the DispId on each method, not the method order, decides which method runs.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FNonExtensible), Guid("D3102290-2B25-11D2-A795-E138CAAEC749")]
    public interface _IMSREditcontrolEvents
    {
        /// <summary>
        /// -600 through -607 are the OLE stock event ids for click, double click, the three key
        /// events and the three mouse events, in the order declared here.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(-600)]
        void Click();
        
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(-601)]
        void DblClick();
        
        /// <summary>
        /// KeyCode is ref, so a value the sink writes back is returned to the control, while Shift
        /// is passed by value.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(-602)]
        void KeyDown(ref short KeyCode, short Shift);
        
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(-603)]
        void KeyPress(ref short KeyAscii);
        
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(-604)]
        void KeyUp(ref short KeyCode, short Shift);
        
        /// <summary>
        /// x and y are tagged as OLE pixel coordinates through ComAliasName, but at runtime they
        /// are plain ints.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(-605)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(-607)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        /// <summary>
        /// Change uses the control-specific dispid 1.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        void Change();
    }

    /// <summary>
    /// Sink object that implements the event interface with one stored delegate per event;
    /// ClassInterface None means COM clients see only _IMSREditcontrolEvents on it.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IMSREditcontrolEvents_SinkHelper : _IMSREditcontrolEvents
    {
        /// <summary>
        /// The public delegate fields are the sink's whole state, and a null field means the
        /// matching event is dropped silently.
        /// </summary>
        public _IMSREditcontrolEvents_ChangeEventHandler m_ChangeDelegate;

        public _IMSREditcontrolEvents_ClickEventHandler m_ClickDelegate;

        public _IMSREditcontrolEvents_DblClickEventHandler m_DblClickDelegate;

        public _IMSREditcontrolEvents_KeyDownEventHandler m_KeyDownDelegate;

        public _IMSREditcontrolEvents_KeyPressEventHandler m_KeyPressDelegate;

        public _IMSREditcontrolEvents_KeyUpEventHandler m_KeyUpDelegate;

        public _IMSREditcontrolEvents_MouseDownEventHandler m_MouseDownDelegate;

        public _IMSREditcontrolEvents_MouseMoveEventHandler m_MouseMoveDelegate;

        public _IMSREditcontrolEvents_MouseUpEventHandler m_MouseUpDelegate;

        /// <summary>
        /// Integer cookie kept alongside the delegates; the shown code only sets it to 0 at
        /// construction.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Internal constructor, so only code in this assembly creates sinks; a new sink starts
        /// with every handler null and the cookie at 0.
        /// </summary>
        internal _IMSREditcontrolEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ChangeDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
        }

        public void Change()
        {
            // Copying the field to a local before the null test means a handler cleared by another
            // thread between the test and the call cannot cause a NullReferenceException.
            _IMSREditcontrolEvents_ChangeEventHandler handler = this.m_ChangeDelegate;
            if (handler != null)
            {
                handler();
            }
        }

        public void Click()
        {
            _IMSREditcontrolEvents_ClickEventHandler handler = this.m_ClickDelegate;
            if (handler != null)
            {
                handler();
            }
        }

        public void DblClick()
        {
            _IMSREditcontrolEvents_DblClickEventHandler handler = this.m_DblClickDelegate;
            if (handler != null)
            {
                handler();
            }
        }

        /// <summary>
        /// KeyCode is forwarded by ref, so if a handler changes it, say from 65 to 0, the control
        /// receives 0 back when its call returns.
        /// </summary>
        public void KeyDown(ref short KeyCode, short Shift)
        {
            _IMSREditcontrolEvents_KeyDownEventHandler handler = this.m_KeyDownDelegate;
            if (handler != null)
            {
                handler(ref KeyCode, Shift);
            }
        }

        /// <summary>
        /// KeyAscii flows back to the caller the same way, so any value a handler assigns replaces
        /// the one the control sent.
        /// </summary>
        public void KeyPress(ref short KeyAscii)
        {
            _IMSREditcontrolEvents_KeyPressEventHandler handler = this.m_KeyPressDelegate;
            if (handler != null)
            {
                handler(ref KeyAscii);
            }
        }

        public void KeyUp(ref short KeyCode, short Shift)
        {
            _IMSREditcontrolEvents_KeyUpEventHandler handler = this.m_KeyUpDelegate;
            if (handler != null)
            {
                handler(ref KeyCode, Shift);
            }
        }

        /// <summary>
        /// Forwards the button, the shift state and the pixel coordinates unchanged; no conversion
        /// or range check is done here.
        /// </summary>
        public void MouseDown(short Button, short Shift, int x, int y)
        {
            _IMSREditcontrolEvents_MouseDownEventHandler handler = this.m_MouseDownDelegate;
            if (handler != null)
            {
                handler(Button, Shift, x, y);
            }
        }

        public void MouseMove(short Button, short Shift, int x, int y)
        {
            _IMSREditcontrolEvents_MouseMoveEventHandler handler = this.m_MouseMoveDelegate;
            if (handler != null)
            {
                handler(Button, Shift, x, y);
            }
        }

        /// <summary>
        /// Same pattern as MouseDown; with no handler stored, the call returns without effect.
        /// </summary>
        public void MouseUp(short Button, short Shift, int x, int y)
        {
            _IMSREditcontrolEvents_MouseUpEventHandler handler = this.m_MouseUpDelegate;
            if (handler != null)
            {
                handler(Button, Shift, x, y);
            }
        }
    }
}

/*
 * Declares the managed view of an Access option button for COM interop: one interface for calling
 * into the control, one for receiving its events, and one delegate type per event. None of these
 * types has a managed body. Every method is marked InternalCall with runtime code, so the interop
 * layer forwards each call to the native object. Calls into the control go through _OptionButton,
 * which routes its accessibility members and control actions by dispatch ID. Events travel the
 * other way through _OptionButtonEvents, and each delegate copies the signature of one event
 * method so managed handlers can be attached with matching parameters.
 */
namespace Access
{
    using Office;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Imported interface identified by its GUID. It extends IAccessible, lists accessibility
    /// members with the standard MSAA dispatch IDs -5003 to -5018, and then adds control-specific
    /// actions. The GUID and dispatch IDs must stay as they are, because the runtime uses them to
    /// bind to the native control.
    /// </summary>
    [Guid("3B06E952-E47C-11CD-8701-00AA003F0F07"), TypeLibType((short) 0x10d0), ComImport]
    public interface _OptionButton : IAccessible
    {
        /// <summary>
        /// Each accessibility getter takes an optional child identifier marshaled as a VARIANT and
        /// returns its text marshaled as a BSTR.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(-5003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x440)]
        string get_accName([In, MarshalAs(UnmanagedType.Struct), Optional] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-5004), TypeLibFunc((short) 0x440)]
        string get_accValue([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-5005), TypeLibFunc((short) 0x440)]
        string get_accDescription([In, MarshalAs(UnmanagedType.Struct), Optional] object varChild);
        /// <summary>
        /// Role and state come back as VARIANTs rather than strings, so the managed result is an
        /// object whose boxed type depends on what the control stores in it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x440), DispId(-5006)]
        object get_accRole([Optional, MarshalAs(UnmanagedType.Struct), In] object varChild);
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x440), DispId(-5007)]
        object get_accState([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-5008), TypeLibFunc((short) 0x440)]
        string get_accHelp([In, MarshalAs(UnmanagedType.Struct), Optional] object varChild);
        /// <summary>
        /// Returns the help context number directly and the help file path through the out
        /// parameter, so one call yields both values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x440), DispId(-5009)]
        int get_accHelpTopic([MarshalAs(UnmanagedType.BStr)] out string pszHelpFile, [MarshalAs(UnmanagedType.Struct), Optional, In] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-5010), TypeLibFunc((short) 0x440)]
        string get_accKeyboardShortcut([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-5013), TypeLibFunc((short) 0x440)]
        string get_accDefaultAction([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [DispId(-5014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x440)]
        void accSelect([In] int flagsSelect, [Optional, MarshalAs(UnmanagedType.Struct), In] object varChild);
        /// <summary>
        /// Reports the on-screen rectangle through four out integers, for left, top, width and
        /// height, instead of through a return value.
        /// </summary>
        [DispId(-5015), TypeLibFunc((short) 0x440), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [Optional, In, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// Navigation and hit testing return a VARIANT that may hold either a child identifier or
        /// another accessible object, so callers must check the runtime type of the result before
        /// using it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(-5016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x440)]
        object accNavigate([In] int navDir, [Optional, MarshalAs(UnmanagedType.Struct), In] object varStart);
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(-5017), TypeLibFunc((short) 0x440), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object accHitTest([In] int xLeft, [In] int yTop);
        [DispId(-5018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x440)]
        void accDoDefaultAction([Optional, MarshalAs(UnmanagedType.Struct), In] object varChild);
        /// <summary>
        /// Setters reuse the getter dispatch IDs -5003 and -5004, so name and value each form one
        /// property with separate get and put entries. The child identifier comes first and the new
        /// text second.
        /// </summary>
        [DispId(-5003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x440)]
        void set_accName([Optional, MarshalAs(UnmanagedType.Struct), In] object varChild, [Optional, MarshalAs(UnmanagedType.BStr), In] string pszName);
        [DispId(-5004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x440)]
        void set_accValue([Optional, In, MarshalAs(UnmanagedType.Struct)] object varChild, [Optional, MarshalAs(UnmanagedType.BStr), In] string pszValue);
        /// <summary>
        /// Control actions follow with their own dispatch IDs. They take no arguments and return
        /// nothing, so a failure reaches managed code only as an exception thrown from the interop
        /// call.
        /// </summary>
        [DispId(2151), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SizeToFit();
        [DispId(2018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Requery();
        [DispId(2023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x40)]
        void Goto();
        [DispId(2022), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetFocus();
        /// <summary>
        /// Uses dispatch ID -5, the standard evaluate ID, and passes the expression text plus an
        /// argument array by reference. The result is returned as a VARIANT.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(-5), TypeLibFunc((short) 0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object _Evaluate([In, MarshalAs(UnmanagedType.BStr)] string bstrExpr, [In] ref object[] ppsa);
    }

    /// <summary>
    /// Event interface derived from IUnknown with no dispatch IDs, so each method is matched by its
    /// position. Reordering, adding or removing members here shifts every later slot and mismatches
    /// the calls the control makes.
    /// </summary>
    [Guid("BC9E4346-F037-11CD-8701-00AA003F0F07"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), TypeLibType((short) 0x10), ComImport]
    public interface _OptionButtonEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Click();
        /// <summary>
        /// Cancel is an out parameter, so every handler must assign it, and the control reads back
        /// whatever value the handler writes. DblClick and Exit follow the same pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeforeUpdate(out short Cancel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AfterUpdate();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Enter();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Exit(out short Cancel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GotFocus();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LostFocus();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DblClick(out short Cancel);
        /// <summary>
        /// The mouse events pass the button, shift state and coordinates by reference with In and
        /// Out marshaling, so any values a handler changes are copied back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseDown([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseMove([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseUp([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyDown([In, Out] ref short KeyCode, [In, Out] ref short Shift);
        /// <summary>
        /// KeyPress carries a single character code by reference. KeyDown and KeyUp carry the key
        /// code and shift state the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyPress([In, Out] ref short KeyAscii);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyUp([In, Out] ref short KeyCode, [In, Out] ref short Shift);
    }

    /// <summary>
    /// The delegates are hidden from COM and exist only for managed code. There are fourteen, each
    /// matching one event method of _OptionButtonEvents exactly. Their parameter lists, ref and out
    /// modifiers and marshaling attributes must change in step with that interface.
    /// </summary>
    [ComVisible(false)]
    public delegate void _OptionButtonEvents_AfterUpdateEventHandler();

    /// <summary>
    /// Like the event method it mirrors, a handler of this type must assign Cancel before
    /// returning.
    /// </summary>
    [ComVisible(false)]
    public delegate void _OptionButtonEvents_BeforeUpdateEventHandler(out short Cancel);

    [ComVisible(false)]
    public delegate void _OptionButtonEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void _OptionButtonEvents_DblClickEventHandler(out short Cancel);

    [ComVisible(false)]
    public delegate void _OptionButtonEvents_EnterEventHandler();

    [ComVisible(false)]
    public delegate void _OptionButtonEvents_ExitEventHandler(out short Cancel);

    [ComVisible(false)]
    public delegate void _OptionButtonEvents_GotFocusEventHandler();

    /// <summary>
    /// Keeps the In and Out marshaling of the event method, so a handler's edits to KeyCode and
    /// Shift reach the caller.
    /// </summary>
    [ComVisible(false)]
    public delegate void _OptionButtonEvents_KeyDownEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);

    [ComVisible(false)]
    public delegate void _OptionButtonEvents_KeyPressEventHandler([In, Out] ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _OptionButtonEvents_KeyUpEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);

    [ComVisible(false)]
    public delegate void _OptionButtonEvents_LostFocusEventHandler();

    /// <summary>
    /// The three mouse delegates share one signature: button and shift as short, position as float,
    /// all passed by reference.
    /// </summary>
    [ComVisible(false)]
    public delegate void _OptionButtonEvents_MouseDownEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void _OptionButtonEvents_MouseMoveEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void _OptionButtonEvents_MouseUpEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
}

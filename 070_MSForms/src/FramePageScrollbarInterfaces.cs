/*
 * Declares three COM interop interfaces, IOptionFrame, IPage and IScrollbar, through which managed
 * code calls into native Forms objects. Every member is an InternalCall with no managed body: the
 * runtime marshals the arguments, turns a failing HRESULT into an exception, and routes each call
 * by vtable slot or, for late-bound callers, by DispId. IOptionFrame and IScrollbar both extend
 * IControl and declare the same positioning, bound-value, focus and window-handle block in the
 * same order with the same DispIds. IOptionFrame and IPage share the scroll, grid and edit-command
 * members, but under different DispIds for the getters and setters. Geometry travels as ints
 * through paired _Set/_Get calls, and nothing is cached on the managed side, so each read reflects
 * the COM object at call time.
 */
namespace MSForms {
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// The Guid is the interface ID the runtime requests when a wrapper is cast to this type; if
    /// the object does not expose it, the cast throws InvalidCastException.
    /// </summary>
    [TypeLibType(((short)(4176)))]
    [Guid("29B86A70-F52E-11CE-9BCE-00AA00608E01")]
    [DefaultMember("Controls")]
    [ComImport()]
    public interface IOptionFrame : MSForms.IControl {
        /// <summary>
        /// With no InterfaceType attribute the interface is treated as dual, so these methods
        /// occupy vtable slots after the IUnknown and IDispatch ones in declaration order;
        /// inserting, removing or reordering any member shifts every later slot and sends calls to
        /// the wrong native method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743816)]
        void _SetHeight([In()] int Height);

        /// <summary>
        /// Every _Get member returns its value through an out pointer while the native HRESULT is
        /// consumed by the runtime, so a failure surfaces as an exception before Height is usable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        void _GetHeight(out int Height);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743825)]
        void _SetLeft([In()] int Left);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743826)]
        void _GetLeft(out int Left);

        /// <summary>
        /// The four _GetOld members have no matching setters, so these values are read-only through
        /// this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743831)]
        void _GetOldHeight(out int OldHeight);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743833)]
        void _GetOldLeft(out int OldLeft);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743835)]
        void _GetOldTop(out int OldTop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743837)]
        void _GetOldWidth(out int OldWidth);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743851)]
        void _SetTop([In()] int Top);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743852)]
        void _GetTop(out int Top);

        /// <summary>
        /// set_BoundValue and get_BoundValue share one DispId and carry SpecialName, exposing a
        /// property's two accessors as plain methods. The value travels as a VARIANT pointer, and
        /// [In] limits marshaling to the inbound direction, so the callee's changes are not copied
        /// back into the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(-2147385328)]
        [TypeLibFunc(((short)(84)))]
        void set_BoundValue([In()] [MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(-2147385328)]
        [TypeLibFunc(((short)(84)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundValue();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743859)]
        void _SetWidth([In()] int Width);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743860)]
        void _GetWidth(out int Width);

        /// <summary>
        /// Each argument is a VARIANT and may be omitted; C# passes omitted ones as Type.Missing,
        /// which is marshaled as a missing-parameter VARIANT, so Move(10, 20) sends Width, Height
        /// and Layout as missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-2147385088)]
        void Move([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Left, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Top, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Width, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Height, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Layout);

        /// <summary>
        /// The position is an untyped optional VARIANT here, while _ZOrder below takes the typed
        /// fmZOrder value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-2147385083)]
        void ZOrder([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object zPosition);

        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-2147385086)]
        void Select([In()] bool SelectInGroup);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-2147385085)]
        void SetFocus();

        /// <summary>
        /// _GethWnd and _GetID return their value directly because the runtime maps the native
        /// trailing out pointer to the int return, and a failing HRESULT throws instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743867)]
        int _GethWnd();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743868)]
        int _GetID();

        /// <summary>
        /// Unlike Move, this requires all four bounds as plain ints and has no Layout argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743869)]
        void _Move([In()] int Left, [In()] int Top, [In()] int Width, [In()] int Height);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743870)]
        void _ZOrder([In()] MSForms.fmZOrder zPosition);

        /// <summary>
        /// Inside-size values are get-only here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809366)]
        void _GetInsideHeight(out int InsideHeight);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809368)]
        void _GetInsideWidth(out int InsideWidth);

        /// <summary>
        /// let_MouseIcon and let_Picture are SpecialName accessors for assigning a StdPicture; no
        /// getter is declared for either, so the value cannot be read back through this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(-522)]
        [TypeLibFunc(((short)(4)))]
        void let_MouseIcon([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture MouseIcon);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(-523)]
        [TypeLibFunc(((short)(4)))]
        void let_Picture([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture);

        /// <summary>
        /// The four scroll pairs follow the same _Set/_Get int pattern as IPage's, but with
        /// different DispIds, so a late-bound caller must use the DispId from the interface it
        /// actually holds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809388)]
        void _SetScrollHeight([In()] int ScrollHeight);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809389)]
        void _GetScrollHeight(out int ScrollHeight);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809392)]
        void _SetScrollLeft([In()] int ScrollLeft);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809393)]
        void _GetScrollLeft(out int ScrollLeft);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809396)]
        void _SetScrollTop([In()] int ScrollTop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809397)]
        void _GetScrollTop(out int ScrollTop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809400)]
        void _SetScrollWidth([In()] int ScrollWidth);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809401)]
        void _GetScrollWidth(out int ScrollWidth);

        /// <summary>
        /// Copy through UndoAction use DispIds 512 to 519, the same values IPage uses, and every
        /// member in that range except Scroll takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(512)]
        void Copy();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(513)]
        void Cut();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(514)]
        void Paste();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(515)]
        void RedoAction();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(516)]
        void Repaint();

        /// <summary>
        /// Either axis may be omitted; the missing one is sent as a missing-parameter VARIANT, so
        /// Scroll(x) passes only xAction.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(517)]
        void Scroll([In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object xAction, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object yAction);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(518)]
        void SetDefaultTabOrder();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(519)]
        void UndoAction();

        /// <summary>
        /// GridX and GridY are exchanged as ints through the same paired setter and getter pattern
        /// as the geometry members above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809429)]
        void _SetGridX([In()] int GridX);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809430)]
        void _GetGridX(out int GridX);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809433)]
        void _SetGridY([In()] int GridY);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809434)]
        void _GetGridY(out int GridY);
    }

    /// <summary>
    /// IPage does not extend IControl, so through this interface a page offers no position, size,
    /// focus or window-handle members, only inside size, picture, scroll, grid and the edit
    /// commands.
    /// </summary>
    [Guid("5CEF5613-713D-11CE-80C9-00AA00611080")]
    [TypeLibType(((short)(4176)))]
    [DefaultMember("Controls")]
    [ComImport()]
    public interface IPage {
        /// <summary>
        /// These DispIds differ from IOptionFrame's same-named members; _GetInsideHeight is
        /// 1610743824 here and 1610809366 there, so the two interfaces are not interchangeable for
        /// calls made by DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743824)]
        void _GetInsideHeight(out int InsideHeight);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743826)]
        void _GetInsideWidth(out int InsideWidth);

        /// <summary>
        /// Picture can be assigned through IPage but, as in IOptionFrame, no getter is declared.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(-523)]
        [TypeLibFunc(((short)(4)))]
        void let_Picture([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture);

        /// <summary>
        /// Slot order here starts with the inside-size getters, so IPage's vtable does not line up
        /// with IOptionFrame's even where the member names match.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743843)]
        void _SetScrollHeight([In()] int ScrollHeight);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743844)]
        void _GetScrollHeight(out int ScrollHeight);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743847)]
        void _SetScrollLeft([In()] int ScrollLeft);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743848)]
        void _GetScrollLeft(out int ScrollLeft);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743851)]
        void _SetScrollTop([In()] int ScrollTop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743852)]
        void _GetScrollTop(out int ScrollTop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743855)]
        void _SetScrollWidth([In()] int ScrollWidth);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743856)]
        void _GetScrollWidth(out int ScrollWidth);

        [DispId(1610743881)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetGridX([In()] int GridX);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743882)]
        void _GetGridX(out int GridX);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743885)]
        void _SetGridY([In()] int GridY);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743886)]
        void _GetGridY(out int GridY);

        /// <summary>
        /// The edit commands sit after the grid members here but before them in IOptionFrame,
        /// another reason the two vtables differ.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(512)]
        void Copy();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(513)]
        void Cut();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(514)]
        void Paste();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(515)]
        void RedoAction();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(516)]
        void Repaint();

        /// <summary>
        /// The same optional-VARIANT rules as IOptionFrame's Scroll apply; an omitted axis is sent
        /// as missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(517)]
        void Scroll([In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object xAction, [Optional()] [MarshalAs(UnmanagedType.Struct)] [In()] object yAction);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(518)]
        void SetDefaultTabOrder();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(519)]
        void UndoAction();
    }

    /// <summary>
    /// Its DefaultMember is Value rather than Controls, which is the member a late-bound call with
    /// an empty name resolves to.
    /// </summary>
    [Guid("04598FC3-866C-11CF-AB7C-00AA00C08FCF")]
    [DefaultMember("Value")]
    [ComImport()]
    [TypeLibType(((short)(4288)))]
    public interface IScrollbar : MSForms.IControl {
        /// <summary>
        /// This block repeats IOptionFrame's members in the same order with the same DispIds, so
        /// the two vtable layouts match slot for slot through _ZOrder.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743816)]
        void _SetHeight([In()] int Height);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        void _GetHeight(out int Height);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743825)]
        void _SetLeft([In()] int Left);

        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetLeft(out int Left);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743831)]
        void _GetOldHeight(out int OldHeight);

        [DispId(1610743833)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetOldLeft(out int OldLeft);

        [DispId(1610743835)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetOldTop(out int OldTop);

        [DispId(1610743837)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetOldWidth(out int OldWidth);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743851)]
        void _SetTop([In()] int Top);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743852)]
        void _GetTop(out int Top);

        /// <summary>
        /// As in IOptionFrame, both bound-value accessors share one DispId, and [In] on the ref
        /// VARIANT stops the callee's changes from flowing back.
        /// </summary>
        [DispId(-2147385328)]
        [TypeLibFunc(((short)(84)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        void set_BoundValue([MarshalAs(UnmanagedType.Struct)] [In()] ref object BoundValue);

        [SpecialName()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-2147385328)]
        [TypeLibFunc(((short)(84)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundValue();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743859)]
        void _SetWidth([In()] int Width);

        [DispId(1610743860)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetWidth(out int Width);

        /// <summary>
        /// Omitted arguments are passed as Type.Missing and marshaled as missing-parameter
        /// VARIANTs, exactly as in IOptionFrame's Move.
        /// </summary>
        [DispId(-2147385088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Left, [Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] [In()] [Optional()] object Width, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Height, [Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object Layout);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-2147385083)]
        void ZOrder([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object zPosition);

        [TypeLibFunc(((short)(64)))]
        [DispId(-2147385086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Select([In()] bool SelectInGroup);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-2147385085)]
        void SetFocus();

        [DispId(1610743867)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int _GethWnd();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743868)]
        int _GetID();

        /// <summary>
        /// All four bounds must be given as ints here, while Move above accepts optional VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743869)]
        void _Move([In()] int Left, [In()] int Top, [In()] int Width, [In()] int Height);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743870)]
        void _ZOrder([In()] MSForms.fmZOrder zPosition);

        /// <summary>
        /// let_MouseIcon follows _ZOrder directly here, while in IOptionFrame it comes after the
        /// inside-size getters; the DispId is the same, but its vtable slot is not.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(-522)]
        [TypeLibFunc(((short)(20)))]
        void let_MouseIcon([MarshalAs(UnmanagedType.Interface)] [In()] stdole.StdPicture MouseIcon);
    }
}

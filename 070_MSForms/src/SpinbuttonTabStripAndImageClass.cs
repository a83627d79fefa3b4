/*
 * Declares COM interop bindings through which managed code drives MSForms controls: two interfaces
 * for a spin button and a tab strip, and a creatable class for an image control whose member
 * bodies come from the runtime's COM forwarding. Each member reaches the native object through its
 * vtable position and, for automation clients, through its DispId, with no managed logic in
 * between. The shared positioning members come in two forms: VARIANT-based ones such as Move and
 * ZOrder, and underscore-prefixed ones that take or return plain integers. ImageClass also exposes
 * an event source interface and a Picture setter.
 */
namespace MSForms {
    using System.Reflection;
    using System.Runtime.InteropServices;
    using stdole;

    /// <summary>
    /// No InterfaceType attribute is given, so the runtime treats the interface as dual and calls
    /// its members through vtable slots in declaration order; inserting, removing or reordering any
    /// member below shifts every later slot and makes calls land on the wrong native method.
    /// </summary>
    [ComImport()]
    [DefaultMember("Value")]
    [Guid("79176FB3-B7F2-11CE-97EF-00AA006D2776")]
    [TypeLibType(4288)]
    public interface ISpinbutton : IControl {
        /// <summary>
        /// These integer getters and setters carry no PreserveSig, so a failing HRESULT from the
        /// native side is thrown as a managed exception, and each getter delivers its value through
        /// its out parameter rather than a return value.
        /// </summary>
        [DispId(1610743816)]
        void _SetHeight([In] int Height);

        [DispId(1610743817)]
        void _GetHeight(out int Height);

        [DispId(1610743825)]
        void _SetLeft([In] int Left);

        [DispId(1610743826)]
        void _GetLeft(out int Left);

        /// <summary>
        /// The Old position and size members have getters but no matching setters in this
        /// interface, so managed code can read those values but not write them.
        /// </summary>
        [DispId(1610743831)]
        void _GetOldHeight(out int OldHeight);

        [DispId(1610743833)]
        void _GetOldLeft(out int OldLeft);

        [DispId(1610743835)]
        void _GetOldTop(out int OldTop);

        [DispId(1610743837)]
        void _GetOldWidth(out int OldWidth);

        [DispId(1610743851)]
        void _SetTop([In] int Top);

        [DispId(1610743852)]
        void _GetTop(out int Top);

        /// <summary>
        /// set_BoundValue and get_BoundValue share one DispId, so automation clients see them as
        /// the put and get halves of a single property; the value crosses as a VARIANT, and the
        /// setter passes it by reference.
        /// </summary>
        [TypeLibFunc(84)]
        [DispId(-2147385328)]
        void set_BoundValue([In, MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

        [TypeLibFunc(84)]
        [DispId(-2147385328)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundValue();

        [DispId(1610743859)]
        void _SetWidth([In] int Width);

        [DispId(1610743860)]
        void _GetWidth(out int Width);

        /// <summary>
        /// Move takes each coordinate as an optional VARIANT, so a caller can change only some of
        /// Left, Top, Width and Height; _Move below is the integer form and requires all four
        /// values.
        /// </summary>
        [DispId(-2147385088)]
        void Move(
            [In, Optional, MarshalAs(UnmanagedType.Struct)] 
            object Left, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] 
            object Top, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] 
            object Width, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] 
            object Height, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] 
            object Layout);

        /// <summary>
        /// ZOrder accepts its position as a VARIANT, while _ZOrder further down takes the typed
        /// fmZOrder enum instead.
        /// </summary>
        [DispId(-2147385083)]
        void ZOrder(
            [In, Optional, MarshalAs(UnmanagedType.Struct)] 
            object zPosition);

        [TypeLibFunc(64)]
        [DispId(-2147385086)]
        void Select(
            [In]
            bool SelectInGroup);

        [DispId(-2147385085)]
        void SetFocus();

        /// <summary>
        /// _GethWnd and _GetID return their value directly as an int, unlike the getters above that
        /// fill an out parameter.
        /// </summary>
        [DispId(1610743867)]
        int _GethWnd();

        [DispId(1610743868)]
        int _GetID();

        [DispId(1610743869)]
        void _Move(
            [In] int Left, 
            [In] int Top, 
            [In] int Width, 
            [In] int Height);

        [DispId(1610743870)]
        void _ZOrder(
            [In]
            fmZOrder zPosition);

        /// <summary>
        /// The let_ prefix marks a by-value property put, and the StdPicture argument is marshaled
        /// as a COM interface pointer.
        /// </summary>
        [TypeLibFunc(20)]
        [DispId(-522)]
        void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);
    }

    /// <summary>
    /// ITabStrip repeats the spin button's member list in the same order and with the same DispIds
    /// before adding its tab members, so the shared part occupies identical vtable positions in
    /// both interfaces.
    /// </summary>
    [ComImport()]
    [Guid("04598FC2-866C-11CF-AB7C-00AA00C08FCF")]
    [TypeLibType(4176)]
    [DefaultMember("Tabs")]
    public interface ITabStrip : IControl {
        [DispId(1610743816)]
        void _SetHeight([In] int Height);

        [DispId(1610743817)]
        void _GetHeight(out int Height);

        [DispId(1610743825)]
        void _SetLeft([In] int Left);

        [DispId(1610743826)]
        void _GetLeft(out int Left);

        [DispId(1610743831)]
        void _GetOldHeight(out int OldHeight);

        [DispId(1610743833)]
        void _GetOldLeft(out int OldLeft);

        [DispId(1610743835)]
        void _GetOldTop(out int OldTop);

        [DispId(1610743837)]
        void _GetOldWidth(out int OldWidth);

        [DispId(1610743851)]
        void _SetTop([In] int Top);

        [DispId(1610743852)]
        void _GetTop(out int Top);

        [TypeLibFunc(84)]
        [DispId(-2147385328)]
        void set_BoundValue([In, MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

        [TypeLibFunc(84)]
        [DispId(-2147385328)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundValue();

        [DispId(1610743859)]
        void _SetWidth(
            [In] 
            int Width);

        [DispId(1610743860)]
        void _GetWidth(out int Width);

        [DispId(-2147385088)]
        void Move(
            [Optional, In, MarshalAs(UnmanagedType.Struct)] 
            object Left, 
            [Optional, In, MarshalAs(UnmanagedType.Struct)] 
            object Top, 
            [Optional, In, MarshalAs(UnmanagedType.Struct)] 
            object Width, 
            [Optional, In, MarshalAs(UnmanagedType.Struct)] 
            object Height, 
            [Optional, In, MarshalAs(UnmanagedType.Struct)] 
            object Layout);

        [DispId(-2147385083)]
        void ZOrder(
            [Optional, In, MarshalAs(UnmanagedType.Struct)] 
            object zPosition);

        [DispId(-2147385086)]
        [TypeLibFunc(64)]
        void Select(
            [In]
            bool SelectInGroup);

        [DispId(-2147385085)]
        void SetFocus();

        [DispId(1610743867)]
        int _GethWnd();

        [DispId(1610743868)]
        int _GetID();

        [DispId(1610743869)]
        void _Move(
            [In] int Left, 
            [In] int Top, 
            [In] int Width, 
            [In] int Height);

        [DispId(1610743870)]
        void _ZOrder(
            [In]
            fmZOrder zPosition);

        [DispId(-522)]
        [TypeLibFunc(20)]
        void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);

        /// <summary>
        /// Tab fixed width and height are integer set/get pairs, each half with its own DispId, and
        /// follow the same out-parameter convention as the position members.
        /// </summary>
        [DispId(1610809376)]
        void _SetTabFixedWidth(
            [In] 
            int TabFixedWidth);

        [DispId(1610809377)]
        void _GetTabFixedWidth(out int TabFixedWidth);

        [DispId(1610809378)]
        void _SetTabFixedHeight(
            [In] 
            int TabFixedHeight);

        [DispId(1610809379)]
        void _GetTabFixedHeight(out int TabFixedHeight);

        /// <summary>
        /// The client-area members are getters only, so managed code can read ClientTop,
        /// ClientLeft, ClientWidth and ClientHeight but cannot set them through this interface.
        /// </summary>
        [DispId(1610809380)]
        void _GetClientTop(out int ClientTop);

        [DispId(1610809382)]
        void _GetClientLeft(out int ClientLeft);

        [DispId(1610809384)]
        void _GetClientWidth(out int ClientWidth);

        [DispId(1610809386)]
        void _GetClientHeight(out int ClientHeight);
    }
    
    [ComImport()]
    [Guid("4C599241-6926-101B-9992-00000B65C6F9")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(34)]
    [ComSourceInterfaces("MSForms.ImageEvents\0\0")]
    public partial class ImageClass : IImage, Image, ImageEvents_Event {
        /// <summary>
        /// ImageClass members are extern with no body: because the class is a ComImport, the
        /// runtime creates the native object from the class Guid and forwards each call to it, so
        /// these declarations only describe signatures. ComSourceInterfaces names ImageEvents as
        /// the event source, which lets the class implement ImageEvents_Event for managed event
        /// subscription.
        /// </summary>
        [DispId(1610743816)]
        public virtual extern void _SetHeight([In] int Height);

        [DispId(1610743817)]
        public virtual extern void _GetHeight(out int Height);

        [DispId(1610743825)]
        public virtual extern void _SetLeft([In] int Left);

        [DispId(1610743826)]
        public virtual extern void _GetLeft(out int Left);

        [DispId(1610743831)]
        public virtual extern void _GetOldHeight(out int OldHeight);

        [DispId(1610743833)]
        public virtual extern void _GetOldLeft(out int OldLeft);

        [DispId(1610743835)]
        public virtual extern void _GetOldTop(out int OldTop);

        [DispId(1610743837)]
        public virtual extern void _GetOldWidth(out int OldWidth);

        [DispId(1610743851)]
        public virtual extern void _SetTop([In] int Top);

        [DispId(1610743852)]
        public virtual extern void _GetTop(out int Top);

        [DispId(-2147385328)]
        [TypeLibFunc(84)]
        public virtual extern void set_BoundValue([In, MarshalAs(UnmanagedType.Struct)] ref object BoundValue);
        
        [DispId(-2147385328)]
        [TypeLibFunc(84)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_BoundValue();

        [DispId(1610743859)]
        public virtual extern void _SetWidth([In] int Width);

        [DispId(1610743860)]
        public virtual extern void _GetWidth(out int Width);

        /// <summary>
        /// Move's parameters stay optional VARIANTs on the class as well, so code holding an
        /// ImageClass can omit coordinates just as it can through the interfaces.
        /// </summary>
        [DispId(-2147385088)]
        public virtual extern void Move(
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object Left, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object Top, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object Width, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object Height, 
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object Layout);

        [DispId(-2147385083)]
        public virtual extern void ZOrder(
            [In, Optional, MarshalAs(UnmanagedType.Struct)] object zPosition);

        [DispId(-2147385086)]
        [TypeLibFunc(64)]
        public virtual extern void Select(
            [In]
            bool SelectInGroup);

        [DispId(-2147385085)]
        public virtual extern void SetFocus();

        [DispId(1610743867)]
        public virtual extern int _GethWnd();

        [DispId(1610743868)]
        public virtual extern int _GetID();

        [DispId(1610743869)]
        public virtual extern void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);

        [DispId(1610743870)]
        public virtual extern void _ZOrder(
            [In]
            fmZOrder zPosition);

        /// <summary>
        /// let_Picture is the only member here that neither interface above declares; it passes a
        /// StdPicture to the control as an interface pointer through the by-value let_ form.
        /// </summary>
        [DispId(-523)]
        [TypeLibFunc(20)]
        public virtual extern void let_Picture([In, MarshalAs(UnmanagedType.Interface)] StdPicture Picture);
        
        [DispId(-522)]
        [TypeLibFunc(20)]
        public virtual extern void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);
    }
}

/*
 * Exposes a COM form object to managed code through three parts: a ComImport class bound to its
 * class GUID, the dual interface _UserForm whose members the class repeats, and four small enums.
 * Every member is an extern InternalCall stub, so the runtime forwards each call to the underlying
 * COM object and no managed body ever runs. Most values travel through paired _SetX and _GetX
 * methods that use plain ints, or through object parameters marshalled as VARIANTs. A failing
 * HRESULT from the object is raised as a managed exception. Events come through the source
 * interface named in ComSourceInterfaces, and DefaultMember makes Controls the member used for
 * default access.
 */
namespace MSForms {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Reflection;
    
    
    [TypeLibType(TypeLibTypeFlags.FControl)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("MSForms.FormEvents\0\0")]
    [Guid("C62A69F0-16DC-11CE-9E98-00AA00574A4F")]
    [ComImport()]
    [DefaultMember("Controls")]
    public partial class UserFormClass : _UserForm, UserForm, FormEvents_Event {
        
        /// <summary>
        /// Constructing UserFormClass with new asks COM to create the object registered under the
        /// class GUID. Each stub here must carry the same DispId and signature as its counterpart
        /// in _UserForm, because late-bound IDispatch calls find members by DispId alone. Setter
        /// and getter pairs use adjacent ids; this height pair takes 1610743816 and 1610743817.
        /// </summary>
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetHeight([In()] int Height);
        
        /// <summary>
        /// Height arrives through an out parameter rather than a return value. If the object
        /// reports failure, the runtime throws before the caller can read Height.
        /// </summary>
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetHeight(out int Height);
        
        /// <summary>
        /// Left follows the same paired pattern as height, with adjacent DispIds 1610743825 and
        /// 1610743826 for the setter and getter.
        /// </summary>
        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetLeft([In()] int Left);
        
        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetLeft(out int Left);
        
        /// <summary>
        /// The four _GetOld methods only read; no matching setter appears for them in either the
        /// class or the interface.
        /// </summary>
        [DispId(1610743831)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetOldHeight(out int OldHeight);
        
        [DispId(1610743833)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetOldLeft(out int OldLeft);
        
        [DispId(1610743835)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetOldTop(out int OldTop);
        
        [DispId(1610743837)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetOldWidth(out int OldWidth);
        
        /// <summary>
        /// Top also uses the paired int setter and getter, with DispIds 1610743851 and 1610743852.
        /// </summary>
        [DispId(1610743851)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetTop([In()] int Top);
        
        [DispId(1610743852)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetTop(out int Top);
        
        /// <summary>
        /// set_BoundValue and get_BoundValue share one DispId, which makes them the put and get
        /// halves of a single BoundValue property. FBindable marks the property for data binding,
        /// FDisplayBind shows it as bindable, and FHidden hides it from type browsers. The ref
        /// parameter passes a pointer to the VARIANT, so the object receives the caller's variable
        /// rather than a copy.
        /// </summary>
        [DispId(-2147385328)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FHidden)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_BoundValue([In()] [MarshalAs(UnmanagedType.Struct)] ref object BoundValue);
        
        /// <summary>
        /// The result is a VARIANT converted to object, so its runtime type depends on what the
        /// object stored. Test the type before casting it.
        /// </summary>
        [DispId(-2147385328)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FHidden)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_BoundValue();
        
        /// <summary>
        /// Width follows the same int setter and getter pattern as height, left and top.
        /// </summary>
        [DispId(1610743859)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetWidth([In()] int Width);
        
        [DispId(1610743860)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetWidth(out int Width);
        
        /// <summary>
        /// Every Move argument is an optional VARIANT. When a C# caller leaves one out, the
        /// compiler passes Type.Missing, and the object receives it as an omitted argument. Layout
        /// has no counterpart in the int-only _Move.
        /// </summary>
        [DispId(-2147385088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Move([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Left, 
                        [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Top, [In()] [Optional()] [MarshalAs(
                            UnmanagedType.Struct)] object Width, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Height, 
                        [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Layout);
        
        /// <summary>
        /// ZOrder accepts its position as an optional VARIANT, while _ZOrder takes the typed
        /// fmZOrder enum.
        /// </summary>
        [DispId(-2147385083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ZOrder([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object zPosition);
        
        /// <summary>
        /// FHidden only hides Select from browsers; it stays callable. In COM interop the bool is
        /// marshalled by default as a VARIANT_BOOL.
        /// </summary>
        [DispId(-2147385086)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Select([In()] bool SelectInGroup);
        
        /// <summary>
        /// SetFocus takes no arguments and returns nothing, so a refusal from the object shows up
        /// only as a thrown exception.
        /// </summary>
        [DispId(-2147385085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetFocus();
        
        /// <summary>
        /// _GethWnd and _GetID return their int directly, unlike the out-parameter getters, because
        /// the runtime maps the COM retval to the managed return value.
        /// </summary>
        [DispId(1610743867)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int _GethWnd();
        
        [DispId(1610743868)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int _GetID();
        
        /// <summary>
        /// All four coordinates are required plain ints here, so a caller cannot omit one as it can
        /// with Move.
        /// </summary>
        [DispId(1610743869)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _Move([In()] int Left, [In()] int Top, [In()] int Width, [In()] int Height);
        
        [DispId(1610743870)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _ZOrder([In()] fmZOrder zPosition);
        
        /// <summary>
        /// InsideHeight and InsideWidth are read-only here and use the out-parameter convention.
        /// </summary>
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetInsideHeight(out int InsideHeight);
        
        [DispId(1610809368)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetInsideWidth(out int InsideWidth);
        
        /// <summary>
        /// The let_ prefix marks a by-value Let-style assignment, distinct from a set_ accessor.
        /// The picture passes as a StdPicture interface pointer, and a null reference marshals as a
        /// null pointer.
        /// </summary>
        [DispId(-522)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void let_MouseIcon([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture MouseIcon);
        
        /// <summary>
        /// Picture follows the same Let-style, interface-pointer assignment as MouseIcon.
        /// </summary>
        [DispId(-523)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void let_Picture([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture);
        
        /// <summary>
        /// The scroll height, left, top and width pairs keep the adjacent-DispId pattern and
        /// exchange plain ints.
        /// </summary>
        [DispId(1610809388)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetScrollHeight([In()] int ScrollHeight);
        
        [DispId(1610809389)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetScrollHeight(out int ScrollHeight);
        
        [DispId(1610809392)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetScrollLeft([In()] int ScrollLeft);
        
        [DispId(1610809393)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetScrollLeft(out int ScrollLeft);
        
        [DispId(1610809396)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetScrollTop([In()] int ScrollTop);
        
        [DispId(1610809397)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetScrollTop(out int ScrollTop);
        
        [DispId(1610809400)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetScrollWidth([In()] int ScrollWidth);
        
        [DispId(1610809401)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetScrollWidth(out int ScrollWidth);
        
        /// <summary>
        /// Copy through UndoAction take consecutive DispIds 512 to 519, with Scroll at 517. What
        /// each one does is decided by the COM object; the managed side only forwards the call.
        /// </summary>
        [DispId(512)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Copy();
        
        [DispId(513)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Cut();
        
        [DispId(514)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Paste();
        
        [DispId(515)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RedoAction();
        
        [DispId(516)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Repaint();
        
        /// <summary>
        /// Either scroll action may be omitted, in which case it is sent as Type.Missing like the
        /// optional arguments of Move.
        /// </summary>
        [DispId(517)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Scroll([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object xAction, [In()] [Optional()] [MarshalAs(
                            UnmanagedType.Struct)] object yAction);
        
        /// <summary>
        /// SetDefaultTabOrder takes no arguments and returns nothing, so any effect on tab order
        /// happens inside the COM object.
        /// </summary>
        [DispId(518)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetDefaultTabOrder();
        
        [DispId(519)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void UndoAction();
        
        /// <summary>
        /// GridX and GridY follow the same pattern as the other int properties: a setter and an
        /// out-parameter getter with adjacent DispIds.
        /// </summary>
        [DispId(1610809429)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetGridX([In()] int GridX);
        
        [DispId(1610809430)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetGridX(out int GridX);
        
        [DispId(1610809433)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetGridY([In()] int GridY);
        
        [DispId(1610809434)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetGridY(out int GridY);
    }
    
    /// <summary>
    /// FDual means the interface can be called both through its vtable and through IDispatch. The
    /// runtime assigns vtable slots by declaration order, so adding, removing or reordering members
    /// shifts every later slot and sends early-bound calls to the wrong method. FHidden hides the
    /// interface from type browsers.
    /// </summary>
    [Guid("04598FC8-866C-11CF-AB7C-00AA00C08FCF")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    [DefaultMember("Controls")]
    public interface _UserForm : IOptionFrame {
        
        /// <summary>
        /// Each member here has a twin in UserFormClass with the same DispId, attributes and
        /// signature, and the two lists must change together.
        /// </summary>
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetHeight([In()] int Height);
        
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetHeight(out int Height);
        
        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetLeft([In()] int Left);
        
        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetLeft(out int Left);
        
        [DispId(1610743831)]
        [MethodImpl(MethodImplOptions.InternalCall)]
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
        
        [DispId(1610743851)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetTop([In()] int Top);
        
        [DispId(1610743852)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetTop(out int Top);
        
        /// <summary>
        /// The interface also carries the shared BoundValue DispId on both accessors, so both sides
        /// see one property.
        /// </summary>
        [DispId(-2147385328)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FHidden)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_BoundValue([In()] [MarshalAs(UnmanagedType.Struct)] ref object BoundValue);
        
        [DispId(-2147385328)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FHidden)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundValue();
        
        [DispId(1610743859)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetWidth([In()] int Width);
        
        [DispId(1610743860)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetWidth(out int Width);
        
        /// <summary>
        /// The optional VARIANT parameters here must match the class declaration exactly, or calls
        /// through the class and calls through the interface would marshal arguments differently.
        /// </summary>
        [DispId(-2147385088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Left, [In()] [Optional()] [MarshalAs(
                        UnmanagedType.Struct)] object Top, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Width, 
                    [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Height, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Layout);
        
        [DispId(-2147385083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ZOrder([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object zPosition);
        
        [DispId(-2147385086)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Select([In()] bool SelectInGroup);
        
        [DispId(-2147385085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetFocus();
        
        [DispId(1610743867)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int _GethWnd();
        
        [DispId(1610743868)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int _GetID();
        
        /// <summary>
        /// _Move is the strictly typed sibling of Move, taking four required ints.
        /// </summary>
        [DispId(1610743869)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _Move([In()] int Left, [In()] int Top, [In()] int Width, [In()] int Height);
        
        [DispId(1610743870)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _ZOrder([In()] fmZOrder zPosition);
        
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetInsideHeight(out int InsideHeight);
        
        [DispId(1610809368)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetInsideWidth(out int InsideWidth);
        
        /// <summary>
        /// MouseIcon and Picture are Let-style assignments here too, each passing a StdPicture
        /// interface pointer.
        /// </summary>
        [DispId(-522)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void let_MouseIcon([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture MouseIcon);
        
        [DispId(-523)]
        [TypeLibFunc(TypeLibFuncFlags.FBindable)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void let_Picture([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture);
        
        [DispId(1610809388)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetScrollHeight([In()] int ScrollHeight);
        
        [DispId(1610809389)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetScrollHeight(out int ScrollHeight);
        
        [DispId(1610809392)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetScrollLeft([In()] int ScrollLeft);
        
        [DispId(1610809393)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetScrollLeft(out int ScrollLeft);
        
        [DispId(1610809396)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetScrollTop([In()] int ScrollTop);
        
        [DispId(1610809397)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetScrollTop(out int ScrollTop);
        
        [DispId(1610809400)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetScrollWidth([In()] int ScrollWidth);
        
        [DispId(1610809401)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetScrollWidth(out int ScrollWidth);
        
        [DispId(512)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Copy();
        
        [DispId(513)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Cut();
        
        [DispId(514)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Paste();
        
        [DispId(515)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RedoAction();
        
        [DispId(516)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Repaint();
        
        [DispId(517)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Scroll([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object xAction, [In()] [Optional()] [MarshalAs(
                        UnmanagedType.Struct)] object yAction);
        
        [DispId(518)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDefaultTabOrder();
        
        [DispId(519)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void UndoAction();
        
        [DispId(1610809429)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetGridX([In()] int GridX);
        
        [DispId(1610809430)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetGridX(out int GridX);
        
        [DispId(1610809433)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetGridY([In()] int GridY);
        
        [DispId(1610809434)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetGridY(out int GridY);
    }
    
    /// <summary>
    /// The Guid ties each enum to its type-library definition. The values cross COM as plain
    /// integers, so renumbering a member changes what the object receives. In fmAlignment, Left is
    /// 0 and Right is 1.
    /// </summary>
    [Guid("CD474E84-A35F-101A-BEB9-00006B827DA8")]
    public enum fmAlignment {
        
        fmAlignmentLeft = 0,
        
        fmAlignmentRight = 1,
    }
    
    /// <summary>
    /// fmBorderStyle has only two states: None is 0 and Single is 1.
    /// </summary>
    [Guid("5931055C-16BA-101B-989C-00006B82871A")]
    public enum fmBorderStyle {
        
        fmBorderStyleNone = 0,
        
        fmBorderStyleSingle = 1,
    }
    
    /// <summary>
    /// fmAction numbers its four actions from 0 to 3, ending with DragDrop at 3.
    /// </summary>
    [Guid("570C03E0-F797-11CE-B9EC-00AA006B1A69")]
    public enum fmAction {
        
        fmActionCut = 0,
        
        fmActionCopy = 1,
        
        fmActionPaste = 2,
        
        fmActionDragDrop = 3,
    }
    
    /// <summary>
    /// In fmBackStyle, Transparent is 0 and Opaque is 1.
    /// </summary>
    [Guid("1AFB3130-C129-11CD-A777-00DD01143C57")]
    public enum fmBackStyle {
        
        fmBackStyleTransparent = 0,
        
        fmBackStyleOpaque = 1,
    }
}

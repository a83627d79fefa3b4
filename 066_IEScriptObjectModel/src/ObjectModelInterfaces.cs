#pragma warning disable 108


namespace IEScriptObjectModel
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport]
    [DefaultMember("elementItem")]
    [ComSourceInterfaces("IEScriptObjectModel.IOmFormEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("0D04D285-6BEC-11CF-8B97-00AA00476DA6")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public partial class IOmForm_ClassClass : IOmForm, IOmForm_Class, IOmFormEvents_Event
    {
        /// <summary>
        /// Dispatch id 0 is the default value member, which is why DefaultMember names elementItem;
        /// late-bound callers can index the form directly. The element comes back as an IDispatch
        /// pointer, so the caller only gets an object and must bind to it late or cast it.
        /// </summary>
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public extern virtual object elementItem([In] int i);
        /// <summary>
        /// The extern bodies are supplied by the runtime, which forwards each call to the
        /// underlying COM object.
        /// </summary>
        [DispId(0x6001000a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public extern virtual void submit();
        /// <summary>
        /// FHidden only hides the method from type library browsers; managed callers can still
        /// invoke it. The element is identified by an int window handle, not by an object.
        /// </summary>
        [DispId(0x6001000b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public extern virtual void IsItemInForm([In] int hWndElement);
        /// <summary>
        /// Hidden like IsItemInForm. This is a separate dispatch id from submit, so the two are
        /// distinct COM methods.
        /// </summary>
        [DispId(0x6001000c)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public extern virtual void SubmitForm();
    }

    /// <summary>
    /// No InterfaceType is given, so the runtime treats this as a dual interface and calls through
    /// vtable slots in declaration order. Reordering, inserting or removing members shifts which
    /// native slot each call lands on.
    /// </summary>
    [ComImport]
    [Guid("0D04D286-6BEC-11CF-8B97-00AA00476DA6")]
    [DefaultMember("Item")]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    public interface IOmFormsCollection
    {
        /// <summary>
        /// The item is returned as IDispatch, so its concrete interface is left for the caller to
        /// discover.
        /// </summary>
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        object Item([In] int i);
        /// <summary>
        /// Declared as a method with dispatch id 1, so managed callers write Count(), not Count.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int Count();
    }

    /// <summary>
    /// ClassInterfaceType.None means no class interface is generated, so clients reach the object
    /// only through the interfaces listed. FCanCreate marks the coclass as creatable.
    /// </summary>
    [ComImport]
    [Guid("0D04D287-6BEC-11CF-8B97-00AA00476DA6")]
    [DefaultMember("Item")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class IOmFormsCollection_ClassClass : IOmFormsCollection, IOmFormsCollection_Class
    {
        /// <summary>
        /// Same dispatch ids and signatures as IOmFormsCollection, which is what lets the runtime
        /// map the class member onto the interface member.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0)]
        public extern virtual object Item([In] int i);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1)]
        public extern virtual int Count();
    }

    /// <summary>
    /// Dual interface with two ways to get a frame: Item by a VARIANT index and _Item by an int
    /// position.
    /// </summary>
    [ComImport]
    [DefaultMember("Item")]
    [Guid("CC95F7C0-83EA-11CF-9FA7-00AA006C42C4")]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    public interface IOmFramesCollection
    {
        /// <summary>
        /// The index is marshalled as a VARIANT and passed by reference, so the caller must hand
        /// over an object variable. The result is returned as a window interface, not as IDispatch.
        /// </summary>
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        IOmWindow_class Item([In, MarshalAs(UnmanagedType.Struct)] ref object index);
        /// <summary>
        /// Takes a plain int instead of a VARIANT, so callers skip boxing the index.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010003)]
        IOmWindow_class _Item([In] int i);
    }

    /// <summary>
    /// Coclass for the frames collection; its members repeat the interface's ids so both paths
    /// reach the same COM methods.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Item")]
    [Guid("EE2C4BA0-83EA-11CF-9FA7-00AA006C42C4")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class IOmFramesCollection_classClass : IOmFramesCollection, IOmFramesCollection_class
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0)]
        public extern virtual IOmWindow_class Item([In, MarshalAs(UnmanagedType.Struct)] ref object index);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010003)]
        public extern virtual IOmWindow_class _Item([In] int i);
    }

    /// <summary>
    /// Every navigation method takes one optional VARIANT distance by reference; with Optional the
    /// caller may leave it out.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    [Guid("FECEAAA2-8405-11CF-8BA1-00AA00476DA6")]
    public interface IOmHistory
    {
        /// <summary>
        /// The VARIANT form means the distance is not fixed to one numeric type at the managed
        /// boundary.
        /// </summary>
        [DispId(0x60010001)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void back([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvargdistance);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010002)]
        void forward([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvargdistance);
        /// <summary>
        /// go shares the optional VARIANT argument shape with back and forward, though its dispatch
        /// id is distinct.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010003)]
        void go([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvargdistance);
    }

    /// <summary>
    /// Creatable coclass for history; calls on it reach the same three COM methods as IOmHistory.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("FECEAAA3-8405-11CF-8BA1-00AA00476DA6")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class IOmHistory_classClass : IOmHistory, IOmHistory_class
    {
        [DispId(0x60010001)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public extern virtual void back([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvargdistance);
        [DispId(0x60010002)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public extern virtual void forward([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvargdistance);
        [DispId(0x60010003)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public extern virtual void go([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object pvargdistance);
    }

    /// <summary>
    /// InterfaceIsIDispatch makes this a pure dispinterface, so events arrive through
    /// IDispatch::Invoke and are matched by dispatch id, not by member order. PreserveSig on each
    /// member keeps the signature as written, with no HRESULT return added.
    /// </summary>
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("163BB1E3-6E00-11CF-837A-48DC04C10000")]
    public interface IOmLinkEvents
    {
        /// <summary>
        /// The negative ids -606 and -600 are the standard stock dispatch ids for mouse-move and
        /// click. Button and shift come as 16-bit values and the coordinates as 32-bit ints.
        /// </summary>
        [DispId(-606)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MouseMove(short button, short shift, int x, int y);
        [DispId(-600)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void onClick();
        /// <summary>
        /// Uses a positive, interface-specific id of 8 rather than a stock id.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void onMouseOver();
    }

    /// <summary>
    /// ComVisible(false) keeps these handler types out of COM. Their signatures match the
    /// IOmLinkEvents members one for one, so a handler can be bound to the event with the same
    /// parameters.
    /// </summary>
    [ComVisible(false)]
    public delegate void IOmLinkEvents_MouseMoveEventHandler(short button, short shift, int x, int y);

    [ComVisible(false)]
    public delegate void IOmLinkEvents_onClickEventHandler();

    [ComVisible(false)]
    public delegate void IOmLinkEvents_onMouseOverEventHandler();

    /// <summary>
    /// Unlike the forms collection, Item here returns a typed link interface. The interface also
    /// has a hidden Add method.
    /// </summary>
    [ComImport]
    [Guid("163BB1E8-6E00-11CF-837A-48DC04C10000")]
    [DefaultMember("Item")]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    public interface IOmLinksCollection
    {
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        IOmLink_Class Item([In] int i);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1)]
        int Count();
        /// <summary>
        /// Hidden from type library browsers but still callable. It takes a link by interface
        /// pointer and returns nothing, so success is only known by the absence of an exception.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010003)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] IOmLink_Class plink);
    }

    /// <summary>
    /// Creatable coclass over IOmLinksCollection with the same three dispatch ids.
    /// </summary>
    [ComImport]
    [DefaultMember("Item")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("163BB1E9-6E00-11CF-837A-48DC04C10000")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class IOmLinksCollection_ClassClass : IOmLinksCollection, IOmLinksCollection_Class
    {
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public extern virtual IOmLink_Class Item([In] int i);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1)]
        public extern virtual int Count();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010003)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public extern virtual void Add([In, MarshalAs(UnmanagedType.Interface)] IOmLink_Class plink);
    }

    /// <summary>
    /// DefaultMember names href as the member late-bound callers reach when they use the object
    /// without a member name. Only reload and replace are declared here.
    /// </summary>
    [ComImport]
    [Guid("163BB1E0-6E00-11CF-837A-48DC04C10000")]
    [DefaultMember("href")]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    public interface IOmLocation
    {
        [DispId(0x60010010)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void reload();
        /// <summary>
        /// The string is marshalled as a BSTR.
        /// </summary>
        [DispId(0x60010011)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void replace([In, MarshalAs(UnmanagedType.BStr)] string bstr);
    }

    /// <summary>
    /// Creatable coclass for location; it carries the same href default member and the same two
    /// dispatch ids.
    /// </summary>
    [ComImport]
    [Guid("163BB1E1-6E00-11CF-837A-48DC04C10000")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [DefaultMember("href")]
    public class IOmLocation_ClassClass : IOmLocation, IOmLocation_Class
    {
        [DispId(0x60010010)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public extern virtual void reload();
        [DispId(0x60010011)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public extern virtual void replace([In, MarshalAs(UnmanagedType.BStr)] string bstr);
    }

    /// <summary>
    /// Same shape as the forms collection: an IDispatch item at id 0 and Count at id 1.
    /// </summary>
    [ComImport]
    [Guid("BCC5AF22-7300-11CF-8F20-00805F2CD064")]
    [DefaultMember("Item")]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    public interface IOmRadioButtonGroup
    {
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        object Item([In] int i);
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int Count();
    }

    /// <summary>
    /// Creatable coclass for the radio-button group; its ids match the interface.
    /// </summary>
    [ComImport]
    [DefaultMember("Item")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("BCC5AF23-7300-11CF-8F20-00805F2CD064")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class IOmRadioButtonGroup_ClassClass : IOmRadioButtonGroup, IOmRadioButtonGroup_Class
    {
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0)]
        public extern virtual object Item([In] int i);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1)]
        public extern virtual int Count();
    }

    /// <summary>
    /// Dual interface, so member order fixes the vtable slots. Dispatch ids rise one by one from
    /// 0x6001000d, with 0x6001001d skipped between the opener accessors and GetStream.
    /// </summary>
    [ComImport]
    [Guid("D48A6EC4-6A4A-11CF-94A7-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    public interface IOmWindow
    {
        /// <summary>
        /// The expression is a BSTR, the delay is an int in milliseconds and language is an
        /// optional VARIANT. The returned int is the timer id that clearTimeout takes.
        /// </summary>
        [DispId(0x6001000d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int setTimeout([In, MarshalAs(UnmanagedType.BStr)] string expression, [In] int msec, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object language);
        [DispId(0x6001000e)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void clearTimeout([In] int timerID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x6001000f)]
        void alert([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object msg);
        /// <summary>
        /// Both arguments are optional VARIANTs passed by reference, so close can be called with
        /// none.
        /// </summary>
        [DispId(0x60010010)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void close([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object dummy1, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object dummy2);
        /// <summary>
        /// The result is a VARIANT, so the caller gets a boxed value rather than a typed bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010011)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object confirm([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object msg);
        /// <summary>
        /// Both arguments are optional VARIANTs, while the reply comes back as a BSTR string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010012)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string prompt([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object msg, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object initialTxt);
        /// <summary>
        /// All five arguments are optional VARIANTs by reference. The new window is returned as a
        /// typed window interface, so the result can be used without a cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60010013)]
        IOmWindow_class open([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object url, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object windowName, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object windowFeatures, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object width, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object height);
        /// <summary>
        /// Returns the document as a typed interface; it is an ordinary method, not a property
        /// accessor.
        /// </summary>
        [DispId(0x60010014)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        IOmDocument_class get_document();
        /// <summary>
        /// The three hidden fire methods each have their own dispatch id and no arguments; they
        /// pair with the three IOmWindowEvents members by name.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010015)]
        void fireOnParseComplete();
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010016)]
        void fireOnLoad();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x60010017)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void fireOnUnload();
        [DispId(0x60010018)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void navigate([In, MarshalAs(UnmanagedType.BStr)] string url);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(0x60010019)]
        void GetLoadComplete();
        /// <summary>
        /// Returns the handle as a 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(0x6001001a)]
        int GetPageHandle();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x6001001b)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void postNavigateMessage();
        /// <summary>
        /// SpecialName plus the get_ and set_ prefixes mark these two as accessors of one opener
        /// property. They share id 0x6001001c and are told apart by the dispatch invoke kind, get
        /// versus put.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x6001001c)]
        object get_opener();
        /// <summary>
        /// The new value is passed as a VARIANT by reference.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x6001001c)]
        void set_opener([In, MarshalAs(UnmanagedType.Struct)] ref object retval);
        /// <summary>
        /// The stream comes back as a raw IUnknown through an out parameter, so the caller must
        /// cast it to the interface it needs.
        /// </summary>
        [DispId(0x6001001e)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetStream([MarshalAs(UnmanagedType.IUnknown)] out object ppstream);
    }

    /// <summary>
    /// Dispinterface for window events; handlers are matched by ids 9, 1 and 2, so reordering these
    /// members changes nothing, but changing an id does.
    /// </summary>
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("96A0A4E0-D062-11CF-94B6-00AA0060275C")]
    public interface IOmWindowEvents
    {
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void onParseComplete();
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void onLoad();
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void onUnload();
    }

    /// <summary>
    /// COM-invisible handler types, one per IOmWindowEvents member, each taking no arguments and
    /// returning nothing.
    /// </summary>
    [ComVisible(false)]
    public delegate void IOmWindowEvents_onLoadEventHandler();

    [ComVisible(false)]
    public delegate void IOmWindowEvents_onParseCompleteEventHandler();

    [ComVisible(false)]
    public delegate void IOmWindowEvents_onUnloadEventHandler();
}

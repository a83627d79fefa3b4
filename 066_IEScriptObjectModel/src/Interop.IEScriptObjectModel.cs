/*
 * Declares COM interop types for a script object model: interfaces and creatable coclass wrappers
 * for an anchor collection, an element collection, a document and a form, a dispatch event
 * interface for form submission, and sink helper classes for window, form and link events. Each
 * sink helper implements one event interface and passes every incoming event on to a delegate
 * field, doing nothing when that field is null. The coclass wrappers declare their members extern
 * with InternalCall, so the runtime sends each call to the underlying COM object. Interface and
 * wrapper must keep the same DispIds and signatures for dispatch to reach the right member.
 */
namespace IEScriptObjectModel
{
    /// <summary>
    /// Receives window events through IOmWindowEvents and hands each one to a matching delegate
    /// field; ClassInterfaceType.None means COM clients see only the implemented event interface,
    /// not an extra class interface built from the public fields.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IOmWindowEvents_SinkHelper : IOmWindowEvents
    {
        /// <summary>
        /// The constructor sets this to zero and nothing in this file changes it, so any other
        /// value has to be written by code that holds the helper.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// One delegate per event; each stays null until a handler is assigned, and while it is
        /// null the matching event is dropped.
        /// </summary>
        public IOmWindowEvents_onUnloadEventHandler m_onUnloadDelegate;

        public IOmWindowEvents_onLoadEventHandler m_onLoadDelegate;

        public IOmWindowEvents_onParseCompleteEventHandler m_onParseCompleteDelegate;

        public void onUnload()
        {
            // The null check turns an event with no subscriber into a no-op instead of a
            // NullReferenceException thrown back into the COM call that raised it.
            if ((this.m_onUnloadDelegate != null))
            {
                this.m_onUnloadDelegate();
            }
        }

        public void onLoad()
        {
            if ((this.m_onLoadDelegate != null))
            {
                this.m_onLoadDelegate();
            }
        }

        public void onParseComplete()
        {
            if ((this.m_onParseCompleteDelegate != null))
            {
                this.m_onParseCompleteDelegate();
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can create a helper; every field starts at zero
        /// or null, which means a new helper ignores all events until delegates are assigned.
        /// </summary>
        internal IOmWindowEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_onUnloadDelegate = null;
            this.m_onLoadDelegate = null;
            this.m_onParseCompleteDelegate = null;
        }
    }

    /// <summary>
    /// Same forwarding pattern as the window helper, but for the single submit event of
    /// IOmFormEvents.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IOmFormEvents_SinkHelper : IOmFormEvents
    {
        public int m_dwCookie;

        public IOmFormEvents_onSubmitEventHandler m_onSubmitDelegate;

        /// <summary>
        /// Runs when the form raises submit; with no delegate assigned the call returns at once.
        /// </summary>
        public void onSubmit()
        {
            if ((this.m_onSubmitDelegate != null))
            {
                this.m_onSubmitDelegate();
            }
        }

        /// <summary>
        /// Cookie zero and a null delegate give a helper that silently drops submit events.
        /// </summary>
        internal IOmFormEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_onSubmitDelegate = null;
        }
    }

    /// <summary>
    /// Link event sink: two events take no arguments and MouseMove carries four values, each sent
    /// to its own delegate.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IOmLinkEvents_SinkHelper : IOmLinkEvents
    {
        public int m_dwCookie;

        public IOmLinkEvents_onMouseOverEventHandler m_onMouseOverDelegate;

        public IOmLinkEvents_onClickEventHandler m_onClickDelegate;

        /// <summary>
        /// Unlike the other delegates, this one must accept the four MouseMove arguments in the
        /// same order and types.
        /// </summary>
        public IOmLinkEvents_MouseMoveEventHandler m_MouseMoveDelegate;

        public void onMouseOver()
        {
            if ((this.m_onMouseOverDelegate != null))
            {
                this.m_onMouseOverDelegate();
            }
        }

        public void onClick()
        {
            if ((this.m_onClickDelegate != null))
            {
                this.m_onClickDelegate();
            }
        }

        /// <summary>
        /// Arguments go on unchanged and in order: a and b as shorts, c and d as ints; nothing is
        /// checked or converted here.
        /// </summary>
        public void MouseMove(short a, short b, int c, int d)
        {
            if ((this.m_MouseMoveDelegate != null))
            {
                this.m_MouseMoveDelegate(a, b, c, d);
            }
        }

        /// <summary>
        /// All three delegates start null, so no link event reaches managed code until one is set.
        /// </summary>
        internal IOmLinkEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_onMouseOverDelegate = null;
            this.m_onClickDelegate = null;
            this.m_MouseMoveDelegate = null;
        }
    }

    /// <summary>
    /// DefaultMember "Item" together with DispId 0 on Item makes Item the default member, so
    /// indexing the collection without naming a member reaches Item.
    /// </summary>
    [global::System.Reflection.DefaultMemberAttribute("Item")]
    [global::System.Runtime.InteropServices.GuidAttribute("163BB1EA-6E00-11CF-837A-48DC04C10000")]
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(64)))]
    public interface IOmAnchorsCollection
    {
        /// <summary>
        /// Returns the anchor for integer index i; the valid range and the behaviour for an index
        /// out of range come from the COM object, not from this declaration.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IOmAnchor_Class Item([global::System.Runtime.InteropServices.In()] int i);

        /// <summary>
        /// Count is a method here, not a property, so callers write Count() to get the number of
        /// anchors.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Count();

        /// <summary>
        /// Takes an anchor interface pointer; its DispId is far from the 0 and 1 used by Item and
        /// Count, so changing either number would send calls to a different member.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [global::System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void Add([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] IOmAnchor_Class panchor);
    }

    /// <summary>
    /// ComImport with a Guid lets managed code create the COM class with new; every call on the
    /// instance goes to the COM object through the extern members below.
    /// </summary>
    [global::System.Reflection.DefaultMemberAttribute("Item")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.GuidAttribute("163BB1EC-6E00-11CF-837A-48DC04C10000")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [global::System.Runtime.InteropServices.ComImport()]
    public class IOmAnchorsCollection_ClassClass : IOmAnchorsCollection, IOmAnchorsCollection_Class
    {
        /// <summary>
        /// Mirrors IOmAnchorsCollection.Item with the same DispId and marshalling, so calls through
        /// the class and through the interface reach the same COM member.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern IOmAnchor_Class Item([global::System.Runtime.InteropServices.In()] int i);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern int Count();

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [global::System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void Add([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] IOmAnchor_Class panchor);
    }

    /// <summary>
    /// Document interface with stream-like calls; open, write or writeln, then close is the order
    /// the member names suggest, but the COM object alone enforces any order.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("D48A6EC8-6A4A-11CF-94A7-444553540000")]
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(64)))]
    public interface IOmDocument
    {
        /// <summary>
        /// mimetype is a VARIANT passed by reference and marked Optional; the result also comes
        /// back as a VARIANT boxed into object.
        /// </summary>
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        object open([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object mimetype);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        void close();

        [global::System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void clear();

        /// <summary>
        /// params lets callers pass any number of values, which travel as one object array; writeln
        /// takes the same shape under its own DispId.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        void write([global::System.Runtime.InteropServices.In()] params object[] psarray);

        [global::System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void writeln([global::System.Runtime.InteropServices.In()] params object[] psarray);
    }

    /// <summary>
    /// Creatable wrapper for the document; each extern member repeats the interface DispId and must
    /// stay in step with it.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.GuidAttribute("D48A6EC9-6A4A-11CF-94A7-444553540000")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [global::System.Runtime.InteropServices.ComImport()]
    public class IOmDocument_classClass : IOmDocument, IOmDocument_class
    {
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        public virtual extern object open([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.Optional()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object mimetype);

        [global::System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void close();

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        public virtual extern void clear();

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        public virtual extern void write([global::System.Runtime.InteropServices.In()] params object[] psarray);

        [global::System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void writeln([global::System.Runtime.InteropServices.In()] params object[] psarray);
    }

    /// <summary>
    /// Generic element collection: unlike the anchor collection, Item takes a VARIANT index by
    /// reference, so one method can accept several index types, and returns a plain IDispatch
    /// object.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(64)))]
    [global::System.Reflection.DefaultMemberAttribute("Item")]
    [global::System.Runtime.InteropServices.GuidAttribute("0D04D289-6BEC-11CF-8B97-00AA00476DA6")]
    public interface IOmElementsCollection
    {
        /// <summary>
        /// The result is typed object and marshalled as IDispatch, so callers must cast or use late
        /// binding to reach element members.
        /// </summary>
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        object Item([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] [global::System.Runtime.InteropServices.In()] ref object pvarIndex);

        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Count();
    }

    /// <summary>
    /// Creatable wrapper whose Item and Count keep DispIds 0 and 1 from the interface.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Reflection.DefaultMemberAttribute("Item")]
    [global::System.Runtime.InteropServices.GuidAttribute("0D04D28A-6BEC-11CF-8B97-00AA00476DA6")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [global::System.Runtime.InteropServices.ComImport()]
    public class IOmElementsCollection_ClassClass : IOmElementsCollection, IOmElementsCollection_Class
    {
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern object Item([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object pvarIndex);

        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Count();
    }

    /// <summary>
    /// The default member here is elementItem, not Item, so indexing a form resolves to elementItem
    /// under DispId 0.
    /// </summary>
    [global::System.Reflection.DefaultMemberAttribute("elementItem")]
    [global::System.Runtime.InteropServices.GuidAttribute("0D04D283-6BEC-11CF-8B97-00AA00476DA6")]
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(64)))]
    public interface IOmForm
    {
        /// <summary>
        /// Returns the form element at integer index i as an IDispatch object; range handling is up
        /// to the COM object.
        /// </summary>
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        object elementItem([global::System.Runtime.InteropServices.In()] int i);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        void submit();

        /// <summary>
        /// Takes a window handle as an int and returns nothing; any result has to come back through
        /// some channel other than a return value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [global::System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IsItemInForm([global::System.Runtime.InteropServices.In()] int hWndElement);

        [global::System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [global::System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SubmitForm();
    }

    /// <summary>
    /// Event interface that the COM form fires and that IOmFormEvents_SinkHelper implements; the
    /// DispId on each member is what the event source uses to call it.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("0D04D284-6BEC-11CF-8B97-00AA00476DA6")]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [global::System.Runtime.InteropServices.ComImport()]
    public interface IOmFormEvents
    {
        /// <summary>
        /// PreserveSig keeps the method signature exactly as declared, with no HRESULT conversion;
        /// DispId 3 must match the event source's numbering or submit never arrives.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        [global::System.Runtime.CompilerServices.MethodImpl((global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig))]
        void onSubmit();
    }

    /// <summary>
    /// ComVisible false keeps the delegate out of any exported type library.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IOmFormEvents_onSubmitEventHandler();
}

/*
 * Declares managed views of a COM automation server so C# code can call it and receive its events.
 * It covers dispatch and vtable interfaces for the application and its events, a creatable folder
 * class, an enumerable folder collection and category extensions. Every method body lives in the
 * COM server. The runtime turns each call into an IDispatch invoke or a vtable call, according to
 * the interface's InterfaceType, TypeLibType and DispId attributes. Changing any Guid, DispId or,
 * on vtable interfaces, member order here breaks the binding to the server.
 */
namespace BrasaTor
{
    /// <summary>
    /// InterfaceType 2 is ComInterfaceType.InterfaceIsIDispatch, so members are reached through
    /// IDispatch::Invoke by DispId rather than by vtable slot. TypeLibType 4096 is the
    /// FDispatchable flag. The Guid must match the IID the server fires these events on.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("0117CE6A-08B8-487B-81AE-C0F7DB9448C3")]
    [global::System.Runtime.InteropServices.InterfaceType((short)2)]
    [global::System.Runtime.InteropServices.TypeLibType((short)4096)]
    public interface DApplicationEvents
    {
        /// <summary>
        /// The server raises this event by invoking DispId 1 with one int. A sink's method is
        /// matched by that number, not by its name, so the three DispIds here must stay distinct
        /// and unchanged.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnApplicationProgressChange([global::System.Runtime.InteropServices.In] int Value);

        [global::System.Runtime.InteropServices.DispId(2)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnApplicationStatusChange([global::System.Runtime.InteropServices.In] ApplicationStatusEnum Status);

        [global::System.Runtime.InteropServices.DispId(3)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnApplicationClose();
    }

    /// <summary>
    /// ComVisible(false) keeps the delegate out of any exported
    /// type library. It exists only for the managed event wiring.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void DApplicationEvents_OnApplicationCloseEventHandler();

    /// <summary>
    /// Used for the same managed-only event wiring as the close handler. Its int parameter carries
    /// the Value argument of the DispId 1 event.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void DApplicationEvents_OnApplicationProgressChangeEventHandler([global::System.Runtime.InteropServices.In] int Value);

    /// <summary>
    /// Receives the ApplicationStatusEnum value passed by the DispId 2 event.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void DApplicationEvents_OnApplicationStatusChangeEventHandler([global::System.Runtime.InteropServices.In] ApplicationStatusEnum Status);

    /// <summary>
    /// A dispatch-only event interface like DApplicationEvents but with its own IID, so a sink for
    /// it is connected separately from application events.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("E1D1FC60-561D-4012-B5D0-C9240BC72A9A")]
    [global::System.Runtime.InteropServices.InterfaceType((short)2)]
    [global::System.Runtime.InteropServices.TypeLibType((short)4096)]
    public interface DSearchEngineEvents
    {
        /// <summary>
        /// Dispatch IDs are scoped to each interface, so DispId 4 here does not clash with
        /// DApplicationEvents. The engine name arrives as a BSTR marshaled to a managed string,
        /// together with an int value.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(4)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnSearchEngineProgressChange([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string SearchEngine, [global::System.Runtime.InteropServices.In] int Value);
    }

    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("13E66B08-9FDB-48A2-AF6A-6945563983D0")]
    [global::System.Runtime.InteropServices.TypeLibType((short)2)]
    [global::System.Runtime.InteropServices.ClassInterface((short)0)]
    [global::System.Runtime.InteropServices.ComSourceInterfaces("BrasaTor.DFolderEvents\0BrasaTor.IFolderEvents\0\0")]
    public partial class FolderClass : IFolder, Folder, DFolderEvents_Event, IFolderEvents_Event
    {
        /// <summary>
        /// The enclosing class is a ComImport coclass: TypeLibType 2 is FCanCreate, so "new
        /// FolderClass()" creates the server object from its Guid. ClassInterface 0 (None) means it
        /// has no generated class interface. ComSourceInterfaces lists two event interfaces in a
        /// null-separated string that ends with a double null, and the first entry is the default
        /// source. Each extern member forwards to the COM object by its DispId.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(3)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual bool CreateFolder([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        /// <summary>
        /// A failing HRESULT from the server surfaces as a COMException. A false result instead
        /// comes back as a plain value, so the caller must check it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(4)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual bool DeleteFolder([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        /// <summary>
        /// Takes an ID string rather than a name. It goes to the server unchanged as a BSTR.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(6)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual bool DeleteSearch([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string ID);
    }

    /// <summary>
    /// A ComImport coclass with no generated class interface (ClassInterface 0) and FCanCreate
    /// (TypeLibType 2). Because it implements IEnumerable, a foreach over it calls the COM
    /// enumerator below.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.TypeLibType((short)2)]
    [global::System.Runtime.InteropServices.Guid("1E38E291-4BD6-4273-99C8-958978EBE0B8")]
    [global::System.Runtime.InteropServices.ClassInterface((short)0)]
    public class FolderCollectionClass : IFolderCollection, FolderCollection, global::System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM, the automation member that returns an IEnumVARIANT, and
        /// TypeLibFunc 64 is FHidden. EnumeratorToEnumVariantMarshaler wraps the returned
        /// IEnumVARIANT as a managed IEnumerator, so each foreach step fetches the next VARIANT
        /// from the server.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(-4)]
        [global::System.Runtime.InteropServices.TypeLibFunc((short)64)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public extern virtual global::System.Collections.IEnumerator GetEnumerator();
    }

    /// <summary>
    /// TypeLibType 4160 is FDispatchable | FDual (0x1000 | 0x40), a dual interface callable through
    /// IDispatch or its vtable. With no InterfaceType attribute a ComImport interface defaults to
    /// dual, so member order here must match the server's vtable even though DispIds are declared.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("1A805F66-1A3B-483F-960F-404E965BD619")]
    [global::System.Runtime.InteropServices.TypeLibType((short)4160)]
    public interface IApplication
    {
        /// <summary>
        /// Passes the mode by value, the category as an interface pointer and the query as a BSTR.
        /// The int result is returned exactly as the server produced it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(15)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int ValidateQuery([global::System.Runtime.InteropServices.In] SearchModeEnum Mode, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] Category Category, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Query);

        [global::System.Runtime.InteropServices.DispId(17)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool TrackPage([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string URI);

        [global::System.Runtime.InteropServices.DispId(18)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsPageTracked([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string URI);

        [global::System.Runtime.InteropServices.DispId(9)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool ShowCategoryOptions([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] Category Category);

        [global::System.Runtime.InteropServices.DispId(6)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool ShowAbout();

        [global::System.Runtime.InteropServices.DispId(7)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool ShowNewSearch();

        [global::System.Runtime.InteropServices.DispId(10)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool ShowOptions();

        [global::System.Runtime.InteropServices.DispId(12)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool ShowTrackingOptions();

        /// <summary>
        /// DefaultParameterValue(false) records false as ForceAll's default value in metadata.
        /// OperationFlags has no default.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(13)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool StartEngineUpdate([global::System.Runtime.InteropServices.In] OperationFlagsEnum OperationFlags, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.DefaultParameterValue(false)] bool ForceAll);

        /// <summary>
        /// Category and Folder are marshaled as interface pointers, so the objects passed must be
        /// ones the runtime can expose as those COM interfaces. The returned Search pointer is
        /// wrapped in a runtime-callable wrapper.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(16)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        Search StartSearch([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Query, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] Category Category, [global::System.Runtime.InteropServices.In] SearchModeEnum SearchMode, [global::System.Runtime.InteropServices.In] OperationFlagsEnum OperationFlags, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] Folder Folder);

        [global::System.Runtime.InteropServices.DispId(5)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Stop();

        /// <summary>
        /// No result comes back, so a thrown COMException is the only failure signal.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(11)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BrowseLocation([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Location);
    }

    /// <summary>
    /// A separate dual interface rather than an extension of IApplication. To reach TrackPageEx,
    /// cast the same wrapper object to IApplication2. The runtime then calls QueryInterface for
    /// this Guid and throws InvalidCastException if the object lacks it.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("AC8EF28C-6CA2-4C55-8378-8BB68D6A3251")]
    [global::System.Runtime.InteropServices.TypeLibType((short)4160)]
    public interface IApplication2
    {
        /// <summary>
        /// Focuser is marshaled as an IDispatch pointer, so the object passed must support
        /// IDispatch. A managed object is exposed through a COM-callable wrapper.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool TrackPageEx([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string URI, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)] object Focuser);
    }

    /// <summary>
    /// InterfaceType 1 is InterfaceIsIUnknown, so events on this interface arrive as vtable calls,
    /// and TypeLibType 256 is FOleAutomation. With no DispIds, the three methods below are matched
    /// by declaration order and must keep it.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("A28FBF7A-92B1-43B3-A045-20ABE73DF1EE")]
    [global::System.Runtime.InteropServices.InterfaceType((short)1)]
    [global::System.Runtime.InteropServices.TypeLibType((short)256)]
    public interface IApplicationEvents
    {
        /// <summary>
        /// Occupies the first vtable slot after IUnknown's three. The order of this method and the
        /// next two mirrors DApplicationEvents, even though that interface is matched by DispId
        /// instead.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnApplicationProgressChange([global::System.Runtime.InteropServices.In] int Value);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnApplicationStatusChange([global::System.Runtime.InteropServices.In] ApplicationStatusEnum Status);

        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnApplicationClose();
    }

    /// <summary>
    /// A managed-only delegate like the DApplicationEvents ones, but tied to the IUnknown event
    /// interface.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IApplicationEvents_OnApplicationCloseEventHandler();

    /// <summary>
    /// Has the same signature as the handler above under another name. C# delegate types are
    /// nominal, so a handler of one type cannot be assigned where the other is expected without
    /// wrapping it.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IApplicationEvents_OnApplicationCloseEventHandler_2();

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IApplicationEvents_OnApplicationProgressChangeEventHandler([global::System.Runtime.InteropServices.In] int Value);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IApplicationEvents_OnApplicationProgressChangeEventHandler_2([global::System.Runtime.InteropServices.In] int Value);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IApplicationEvents_OnApplicationStatusChangeEventHandler([global::System.Runtime.InteropServices.In] ApplicationStatusEnum Status);

    [global::System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IApplicationEvents_OnApplicationStatusChangeEventHandler_2([global::System.Runtime.InteropServices.In] ApplicationStatusEnum Status);

    /// <summary>
    /// A dual interface (TypeLibType 4160) exposing one read-only property. Casting a category
    /// object to it queries the server for this IID.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("7893748A-E50B-470E-A849-F2205D88C373")]
    [global::System.Runtime.InteropServices.TypeLibType((short)4160)]
    public interface ICategory2
    {
        /// <summary>
        /// Only a getter is declared, so assigning to this property does not compile.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(1)]
        object IconStream
        {
            // The return is marshaled as a raw IUnknown and surfaced as object. Callers must cast
            // it to the specific COM interface they need, which calls QueryInterface on the server
            // object.
            [global::System.Runtime.InteropServices.DispId(1), global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IUnknown)]
            get;
        }
    }

    /// <summary>
    /// Inherits IEnumerable so foreach works directly on the interface. The "new" modifier below
    /// hides IEnumerable.GetEnumerator with the COM-backed enumerator member.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport]
    [global::System.Runtime.InteropServices.Guid("E9BB8136-A842-47FA-98BC-B92BBCBD643C")]
    [global::System.Runtime.InteropServices.TypeLibType((short)4160)]
    public interface ICategoryCollection : global::System.Collections.IEnumerable
    {
        /// <summary>
        /// Follows the same DISPID_NEWENUM pattern and custom marshaler as FolderCollectionClass.
        /// The server's IEnumVARIANT is wrapped as a managed IEnumerator, and TypeLibFunc 64 hides
        /// the member.
        /// </summary>
        [global::System.Runtime.InteropServices.DispId(-4)]
        [global::System.Runtime.InteropServices.TypeLibFunc((short)64)]
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new global::System.Collections.IEnumerator GetEnumerator();
    }
}

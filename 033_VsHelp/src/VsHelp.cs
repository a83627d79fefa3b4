/*
 * Declares managed COM interop types for a help automation server: a creatable coclass, its dual
 * Help interface, and the event and callback interfaces that work with it. Calls on the coclass
 * have no managed body; the runtime forwards each one to the COM object by DispId or vtable slot.
 * Events raised on the IVsHelpEvents source interface arrive at IVsHelpEvents_SinkHelper, which
 * passes each one to whatever delegate has been stored in its public fields. A caller that wants
 * per-topic notifications implements IVsHelpTopicShowEvents and passes it to
 * DisplayTopicFromURLEx. The runtime binds these declarations to the COM object's layout, so
 * member order, DispIds and marshalling attributes must match the server's type library.
 */
using System;
using System.Runtime.InteropServices;

namespace VsHelp
{
    /// <summary>
    /// Receives COM events and hands them to delegates. ClassInterfaceType.None means COM sees this
    /// class only through IVsHelpEvents, with no generated class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IVsHelpEvents_SinkHelper : IVsHelpEvents
    {
        /// <summary>
        /// Invoked for OnCollectionChanged. When this field is null, the event is dropped without
        /// error.
        /// </summary>
        public IVsHelpEvents_OnCollectionChangedEventHandler m_OnCollectionChangedDelegate;
        public IVsHelpEvents_OnFilterChangedEventHandler m_OnFilterChangedDelegate;
        /// <summary>
        /// Set to 0 by the constructor, and nothing in this class reads or writes it afterwards.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Parameter a is the new collection and b is the new filter, following the order in
        /// IVsHelpEvents.OnCollectionChanged, and they reach the delegate in that same order.
        /// </summary>
        public void OnCollectionChanged(string a, string b)
        {
            if (m_OnCollectionChangedDelegate != null)
            {
                m_OnCollectionChangedDelegate(a, b);
                return;
            }
        }

        /// <summary>
        /// Forwards only the new filter name. If no delegate is stored, the call returns having
        /// done nothing.
        /// </summary>
        public void OnFilterChanged(string a)
        {
            if (m_OnFilterChangedDelegate != null)
            {
                m_OnFilterChangedDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can create a sink. It starts with no delegates,
        /// so events are ignored until a field is assigned.
        /// </summary>
        internal IVsHelpEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnCollectionChangedDelegate = null;
            m_OnFilterChangedDelegate = null;
        }
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FAppObject | TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FPreDeclId | TypeLibTypeFlags.FHidden), Guid("4A79114D-19E4-11D3-B86B-00C04F79F802"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("VsHelp.IVsHelpEvents\0\0")]
    public partial class DExploreAppObjClass : Help, DExploreAppObj, IVsHelpEvents_Event
    {
        /// <summary>
        /// Each extern member has no managed body, so the runtime routes the call to the COM
        /// object. Its DispId must equal the one on the same member of Help.
        /// </summary>
        [DispId(1)]
        public virtual extern void Contents();

        [DispId(2)]
        public virtual extern void Index();

        [DispId(3)]
        public virtual extern void Search();

        [DispId(4)]
        public virtual extern void IndexResults();

        [DispId(5)]
        public virtual extern void SearchResults();

        /// <summary>
        /// bstrFile is marshalled as a BSTR and Id as an unsigned 32-bit integer.
        /// </summary>
        [DispId(6)]
        public virtual extern void DisplayTopicFromId([MarshalAs(UnmanagedType.BStr), In] string bstrFile, [In] uint Id);

        [DispId(7)]
        public virtual extern void DisplayTopicFromURL([MarshalAs(UnmanagedType.BStr), In] string pszURL);

        /// <summary>
        /// The callback object is handed to the server as a COM interface pointer rather than as
        /// IDispatch.
        /// </summary>
        [DispId(8)]
        public virtual extern void DisplayTopicFromURLEx([MarshalAs(UnmanagedType.BStr), In] string pszURL, [MarshalAs(UnmanagedType.Interface), In] IVsHelpTopicShowEvents pIVsHelpTopicShowEvents);

        [DispId(9)]
        public virtual extern void DisplayTopicFromKeyword([MarshalAs(UnmanagedType.BStr), In] string pszKeyword);

        [DispId(10)]
        public virtual extern void DisplayTopicFromF1Keyword([MarshalAs(UnmanagedType.BStr), In] string pszKeyword);

        [DispId(11)]
        public virtual extern void DisplayTopicFrom_OLD_Help([MarshalAs(UnmanagedType.BStr), In] string bstrFile, [In] uint Id);

        [DispId(12)]
        public virtual extern void SyncContents([MarshalAs(UnmanagedType.BStr), In] string bstrURL);

        [DispId(13)]
        public virtual extern void CanSyncContents([MarshalAs(UnmanagedType.BStr), In] string bstrURL);

        /// <summary>
        /// The returned BSTR is converted to a managed string, and a null BSTR becomes null.
        /// </summary>
        [DispId(14)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetNextTopic([MarshalAs(UnmanagedType.BStr), In] string bstrURL);

        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(15)]
        public virtual extern string GetPrevTopic([MarshalAs(UnmanagedType.BStr), In] string bstrURL);

        [DispId(16)]
        public virtual extern void FilterUI();

        [DispId(17)]
        public virtual extern void CanShowFilterUI();

        [DispId(18)]
        public virtual extern void Close();

        [DispId(19)]
        public virtual extern void SyncIndex([MarshalAs(UnmanagedType.BStr), In] string bstrKeyword, [In] int fShow);

        [DispId(20)]
        public virtual extern void SetCollection([MarshalAs(UnmanagedType.BStr), In] string bstrCollection, [MarshalAs(UnmanagedType.BStr), In] string bstrFilter);

        /// <summary>
        /// 0x1b is 27, the same DispId that Help gives GetObject. The result arrives as a plain
        /// object marshalled from IDispatch, so the caller must cast it or call it late-bound.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x1b)]
        public virtual extern object GetObject([MarshalAs(UnmanagedType.BStr), In] string bstrMoniker, [MarshalAs(UnmanagedType.BStr), In] string bstrOptions);
    }

    /// <summary>
    /// FDual means the interface can be called through its vtable as well as through IDispatch. For
    /// a ComImport interface, the declaration order sets the vtable slots, so reordering members
    /// breaks early-bound calls.
    /// </summary>
    [ComImport, Guid("4A791148-19E4-11D3-B86B-00C04F79F802"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface Help
    {
        [DispId(1)]
        void Contents();

        [DispId(2)]
        void Index();

        [DispId(3)]
        void Search();

        [DispId(4)]
        void IndexResults();

        [DispId(5)]
        void SearchResults();

        [DispId(6)]
        void DisplayTopicFromId([In, MarshalAs(UnmanagedType.BStr)] string bstrFile, [In] uint Id);

        [DispId(7)]
        void DisplayTopicFromURL([MarshalAs(UnmanagedType.BStr), In] string pszURL);

        [DispId(8)]
        void DisplayTopicFromURLEx([In, MarshalAs(UnmanagedType.BStr)] string pszURL, [MarshalAs(UnmanagedType.Interface), In] IVsHelpTopicShowEvents pIVsHelpTopicShowEvents);

        [DispId(9)]
        void DisplayTopicFromKeyword([MarshalAs(UnmanagedType.BStr), In] string pszKeyword);

        [DispId(10)]
        void DisplayTopicFromF1Keyword([In, MarshalAs(UnmanagedType.BStr)] string pszKeyword);

        [DispId(11)]
        void DisplayTopicFrom_OLD_Help([In, MarshalAs(UnmanagedType.BStr)] string bstrFile, [In] uint Id);

        [DispId(12)]
        void SyncContents([MarshalAs(UnmanagedType.BStr), In] string bstrURL);

        [DispId(13)]
        void CanSyncContents([MarshalAs(UnmanagedType.BStr), In] string bstrURL);

        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(14)]
        string GetNextTopic([In, MarshalAs(UnmanagedType.BStr)] string bstrURL);

        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(15)]
        string GetPrevTopic([In, MarshalAs(UnmanagedType.BStr)] string bstrURL);

        /// <summary>
        /// The hex DispIds 0x10 to 0x13 are 16 to 19, matching the decimal values on
        /// DExploreAppObjClass.
        /// </summary>
        [DispId(0x10)]
        void FilterUI();

        [DispId(0x11)]
        void CanShowFilterUI();

        [DispId(0x12)]
        void Close();

        [DispId(0x13)]
        void SyncIndex([In, MarshalAs(UnmanagedType.BStr)] string bstrKeyword, [In] int fShow);

        [DispId(20)]
        void SetCollection([In, MarshalAs(UnmanagedType.BStr)] string bstrCollection, [In, MarshalAs(UnmanagedType.BStr)] string bstrFilter);

        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x1b)]
        object GetObject([In, MarshalAs(UnmanagedType.BStr)] string bstrMoniker, [In, MarshalAs(UnmanagedType.BStr)] string bstrOptions);
    }

    /// <summary>
    /// Event interface implemented by IVsHelpEvents_SinkHelper. Its two methods carry no DispIds,
    /// and their declaration order fixes their vtable slots, with OnFilterChanged first.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("507E4490-5A8C-11D3-B897-00C04F79F802")]
    public interface IVsHelpEvents
    {
        void OnFilterChanged([In, MarshalAs(UnmanagedType.BStr)] string bstrNewFilter);
        void OnCollectionChanged([In, MarshalAs(UnmanagedType.BStr)] string bstrNewCollection, [In, MarshalAs(UnmanagedType.BStr)] string bstrNewFilter);
    }

    /// <summary>
    /// The signature mirrors IVsHelpEvents.OnCollectionChanged so a handler fits the sink's field.
    /// ComVisible(false) keeps the delegate out of COM exports.
    /// </summary>
    [ComVisible(false)]
    public delegate void IVsHelpEvents_OnCollectionChangedEventHandler([In, MarshalAs(UnmanagedType.BStr)] string bstrNewCollection, [In, MarshalAs(UnmanagedType.BStr)] string bstrNewFilter);

    [ComVisible(false)]
    public delegate void IVsHelpEvents_OnFilterChangedEventHandler([In, MarshalAs(UnmanagedType.BStr)] string bstrNewFilter);

    [ComImport, Guid("B9B0983A-364C-4866-873F-D5ED190138FB"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IVsHelpOwner
    {
        /// <summary>
        /// The window handle is passed as a 32-bit int.
        /// </summary>
        [DispId(1)]
        void BringHelpToTop([In] int hwndHelpApp);

        /// <summary>
        /// Read-only property whose getter repeats DispId 10 and returns the object marshalled as
        /// IDispatch.
        /// </summary>
        [DispId(10)]
        object AutomationObject { [DispId(10)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
    }

    [ComImport, Guid("D1AAC64A-6A25-4274-B2C6-BC3B840B6E54"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IVsHelpTopicShowEvents
    {
        /// <summary>
        /// Both callbacks receive the topic URL and a second object marshalled as IDispatch. The
        /// caller implements this interface and passes it to DisplayTopicFromURLEx.
        /// </summary>
        void OnBeforeTopicShow([In, MarshalAs(UnmanagedType.BStr)] string bstrURL, [MarshalAs(UnmanagedType.IDispatch), In] object pWB);
        void OnTopicShowComplete([In, MarshalAs(UnmanagedType.BStr)] string bstrURL, [MarshalAs(UnmanagedType.IDispatch), In] object pWB);
    }
}

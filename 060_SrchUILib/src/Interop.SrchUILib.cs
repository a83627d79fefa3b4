/*
 * Declares the managed side of a COM search-assistant library, so .NET code can drive an animated
 * character, a tip balloon service, auto-complete helpers and the search assistant through the
 * runtime's COM interop. Callers create one of the ComImport coclasses, whose extern methods
 * forward through the interface they implement. Callers also pass their own implementations of the
 * site interfaces to SetCharacterSite or SatsAdvise so the native object can call back. The tip
 * service returns a cookie from SatsAdvise, and AddTips, TriggerTip, KillTip, ResetAllTips and
 * SatsUnadvise take that cookie back as dwCookie. Outgoing events go through the event-provider
 * classes, which look up a connection point on the object's connection-point container.
 */
namespace SrchUILib {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Interfaces declared InterfaceIsIUnknown are called by vtable slot, so these methods occupy
    /// slots in declared order after the three IUnknown slots. Reordering, inserting or removing a
    /// member moves every later call onto the wrong native method. A failed HRESULT from any of
    /// these void methods is thrown as an exception rather than returned.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("27907E32-0BE3-492B-AD26-527DD8ED5004")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    public interface ISrchAsstCharacter {

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetCharacterSite(
                    [In()] [MarshalAs(UnmanagedType.Interface)] ISrchAsstCharacterSite psacs);

        /// <summary>
        /// The enumerator comes back as a new interface reference through the out parameter and is
        /// walked with IEnumCharacters.Next.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void EnumCharacters(
                    [MarshalAs(UnmanagedType.Interface)] out IEnumCharacters ppenmCharacters);

        /// <summary>
        /// The request struct reaches the native method as a pointer, with [In] marking it as input
        /// only.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void LoadCharacter(
                    [In()] ref _tagCHARREQUEST pcr);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetCharacterSize(
                    [In()] ref tagSIZE psize);

        /// <summary>
        /// fShow is an integer flag rather than a bool: zero is one state and any nonzero value the
        /// other.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ShowCharacter(
                    [In()] int fShow);

        /// <summary>
        /// Following the Win32 naming, x and y give the origin and cx and cy the width and height.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetCharacterPos(
                    [In()] int x,
                    [In()] int y,
                    [In()] int cx,
                    [In()] int cy);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void PlayAnimation(
                    [In()] ref _tagCHARREQUEST pcr);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void PlayRandomAnimation();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void StopAnimation(
                    [In()] uint dwId);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void StopAllAnimations(
                    [In()] int fIdle);
    }

    /// <summary>
    /// Callback interface the caller implements and hands to ISrchAsstCharacter.SetCharacterSite,
    /// so the character object can call back into its host.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("7D83E537-516A-4527-A710-D386534252D7")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    public interface ISrchAsstCharacterSite {

        /// <summary>
        /// The device-context handle arrives in the wire form _RemotableHandle, as the ComAliasName
        /// records, together with the frame rectangle.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void EraseBkgnd(
                    [In()] [ComAliasNameAttribute("SrchUILib.wireHDC")] ref _RemotableHandle hdc,
                    [In()] ref tagRECT prcFrame);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ShowContextMenu();
    }

    [ComImportAttribute()]
    [GuidAttribute("DB5CEF35-BEC6-4762-A1BD-253F5BF67C72")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    public interface ISearchCompanionInfo {

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void IsSearchCompanionInetAvailable(
                    out int pfAvailable);
    }

    /// <summary>
    /// Dual interface: late-bound clients reach members by DispId, while early-bound calls use
    /// vtable order, which follows declaration order and not the DispId numbers. For example,
    /// SearchMode has id 5 yet precedes ShowBalloon (3) and GetCharacterRect (4).
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(((short)(4160)))]
    [GuidAttribute("C66ABAC9-96D0-4940-BFBC-8F519CEEEB13")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual)]
    public interface ISearchBar {

        /// <summary>
        /// A bool on a COM interface marshals by default as VARIANT_BOOL, so the native side sees a
        /// 16-bit value that is -1 for true and 0 for false.
        /// </summary>
        [DispIdAttribute(1)]
        bool SocialUI { get; [param: In()] set; }

        /// <summary>
        /// Both accessors carry DispId 2, forming a get and put pair under one dispatch id. The
        /// string crosses as a BSTR.
        /// </summary>
        [DispIdAttribute(2)]
        string Character {
            [DispIdAttribute(2)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispIdAttribute(2)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispIdAttribute(5)]
        _tagSearchMode SearchMode { get; [param: In()] set; }

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(3)]
        void ShowBalloon(
                    int fShow);

        /// <summary>
        /// The rectangle comes back as four edges in left, top, right, bottom order, so the width
        /// is plRight minus plLeft; for example, 10 and 74 give 64.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(4)]
        void GetCharacterRect(
                    out int plLeft,
                    out int plTop,
                    out int plRight,
                    out int plBottom);
    }

    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    [GuidAttribute("09AB62E4-A2BF-4CF1-BEC5-652C704FD510")]
    public interface ISrchAsstTipService {

        /// <summary>
        /// Must be called before the other per-site methods, because the cookie it writes to
        /// pdwCookie is what ties those later calls to psats.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SatsAdvise(
                    [In()] [MarshalAs(UnmanagedType.Interface)] ISrchAsstTipSite psats,
                    out uint pdwCookie);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SatsUnadvise(
                    [In()] uint dwCookie);

        /// <summary>
        /// rgti refers to the first tip record and cTips gives the record count, mirroring a
        /// pointer-and-count pair.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AddTips(
                    [In()] uint dwCookie,
                    [In()] ref _tagSATIPINFO rgti,
                    [In()] uint cTips);

        /// <summary>
        /// TriggerTip and KillTip address one tip by nID under a site's cookie, whereas
        /// CancelCurrentTip takes neither.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void TriggerTip(
                    [In()] uint dwCookie,
                    [In()] uint nID);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void KillTip(
                    [In()] uint dwCookie,
                    [In()] uint nID);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void CancelCurrentTip();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ResetAllTips(uint dwCookie);
    }

    /// <summary>
    /// Callback interface the caller implements and passes to SatsAdvise.
    /// ComConversionLossAttribute records that the type-library conversion could not express some
    /// native types exactly.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("0107EE06-2240-447A-BD2C-6BE43E3A13A9")]
    [ComConversionLossAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    public interface ISrchAsstTipSite {

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void TranslateAcceleratorSats(
                    [In()] ref tagMSG pMsg);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetTopWindow(
                    [Out()] [ComAliasNameAttribute("SrchUILib.wireHWND")] System.IntPtr phwnd);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetResourceHandle(
                    out System.IntPtr phinst);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetRegistrySubKey(
                    out ushort pwsz,
                    [In()] uint cch);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetTipText(
                    [In()] uint nID,
                    out ushort pwsz,
                    [In()] uint cch);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void GetTipPos(
                    [In()] uint nID,
                    out tagPOINT ppt);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void TipDisplayed(
                    [In()] uint nID);
    }

    /// <summary>
    /// Dual like ISearchBar: DispIds 2 to 8 serve late binding, and the vtable follows declaration
    /// order.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("F74F2E3B-CEF7-4856-A170-8258A35CE375")]
    [TypeLibTypeAttribute(((short)(4160)))]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsDual)]
    public interface ISearchAssistant {

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(2)]
        void CalcBestHeight(
                    [In()] int cx,
                    out int pcy);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(3)]
        void SetSearchMode(
                    [In()] _tagSearchMode smSearchMode);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(4)]
        void StartNewSearch();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(5)]
        void NavigateToResults();

        /// <summary>
        /// UnmanagedType.Struct on an object marshals it as a VARIANT whose type follows the
        /// managed value; a string, for instance, becomes VT_BSTR. SetQueryFile passes its argument
        /// the same way.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(6)]
        void SetSearchScope(
                    [In()] [MarshalAs(UnmanagedType.Struct)] ref object pvarScope);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(7)]
        void ShowCharacterContext();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(8)]
        void SetQueryFile(
                    [In()] [MarshalAs(UnmanagedType.Struct)] ref object pvarQueryFile);
    }

    /// <summary>
    /// Sink for the tip service's events. ClassInterfaceType.None stops the runtime from generating
    /// a class interface, so COM sees only the implemented events interface. Because the
    /// constructor is internal, only this assembly can create one.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _ISrchAsstTipServiceEvents_SinkHelper : _ISrchAsstTipServiceEvents {
        public int m_dwCookie;
        internal _ISrchAsstTipServiceEvents_SinkHelper() {
            this.m_dwCookie = 0;
        }
    }

    internal sealed partial class _ISrchAsstTipServiceEvents_EventProvider : _ISrchAsstTipServiceEvents_Event, System.IDisposable {
        /// <summary>
        /// Set by casting the constructor's argument; Init looks up the events connection point
        /// through it.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds sink helpers; null until Init runs.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until Init has found the connection point.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Finds the events connection point and creates an empty sink list. It needs the container
        /// stored by the constructor; if that container is null, the FindConnectionPoint call
        /// throws NullReferenceException.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            System.Guid tmpIID;
            // The Guid(byte[]) constructor throws ArgumentException unless the array holds exactly
            // 16 bytes.
            tmpIID = new System.Guid(new byte[] { 0x62, 0xcc, 0x88, 0xfc, 0x33, 0x5f, 0x88, 0x42,
                        0x97, 0x15, 0x1f, 0x21, 0x67, 0x87, 0xdd, 0xd5 });
            // If the object has no connection point for this ID, a COMException is thrown here,
            // and neither field below is assigned.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Only stores the container. The cast throws InvalidCastException when the object lacks
        /// the connection-point container interface, while a null argument passes the cast and
        /// fails later in Init.
        /// </summary>
        public _ISrchAsstTipServiceEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Runs the finalization logic directly, then tells the garbage collector to skip the
        /// finalizer for this object, so the cleanup runs only once.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Same shape as the tip-service sink helper, but for the search assistant's events interface.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _ISearchAssistantEvents_SinkHelper : _ISearchAssistantEvents {
        public int m_dwCookie;
        internal _ISearchAssistantEvents_SinkHelper() {
            this.m_dwCookie = 0;
        }
    }

    internal sealed partial class _ISearchAssistantEvents_EventProvider : _ISearchAssistantEvents_Event, System.IDisposable {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Follows the same sequence as the tip-service provider, using a different events
        /// interface ID: the constructor stores the container, Init resolves the point and creates
        /// the list, and Dispose runs the finalization logic once.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            System.Guid tmpIID;
            tmpIID = new System.Guid(new byte[] { 0xc1, 0x1e, 0x6, 0xc, 0x5c, 0xeb, 0xcf, 0x45, 0xad,
                        0x26, 0xe9, 0x4b, 0x40, 0xbb, 0x2d, 0xe9 });
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public _ISearchAssistantEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }

        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Follows the usual COM enumerator shape: Next fetches up to celt records, Skip moves past
    /// celt, Reset returns to the start, and Clone copies the current position.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("7FA2EC4D-225C-428D-BD40-244F4BB7B2EB")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IEnumCharacters {

        /// <summary>
        /// Under the COM enumerator contract, a short batch is reported with S_FALSE. That is a
        /// success code and raises no exception, so the end is detected by comparing pceltFetched
        /// with celt.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Next(
                    uint celt,
                    ref _tagCHARDATA rgelt,
                    ref uint pceltFetched);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Skip(
                    uint celt);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Reset();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Clone(
                    [MarshalAs(UnmanagedType.Interface)] ref IEnumCharacters ppenumChars);
    }
    
    /// <summary>
    /// Attaches to controls by window handle: RegisterControl and UnregisterControl bracket a
    /// control's use, with TranslateAccelerator and SetACOptions acting on the helper as a whole.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("E6E9F582-B5FD-444F-945A-7BD4B917322C")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    public interface ISAAutoComplete {

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void TranslateAccelerator(
                    [In()] ref tagMSG pMsg);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetACOptions(
                    [In()] uint dwACOptions);

        /// <summary>
        /// The window handle travels as a _RemotableHandle, named by the ComAliasName, and
        /// fCaseSensitive is an integer flag where zero means off.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RegisterControl(
                    [In()] [ComAliasNameAttribute("SrchUILib.wireHWND")] ref _RemotableHandle hwnd,
                    [In()] int fCaseSensitive);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void UnregisterControl(
                    [In()] [ComAliasNameAttribute("SrchUILib.wireHWND")] ref _RemotableHandle hwnd);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AddStringFromControl(
                    [In()] [ComAliasNameAttribute("SrchUILib.wireHWND")] ref _RemotableHandle hwnd);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AddString(
                    [In()] [ComAliasNameAttribute("SrchUILib.wireHWND")] ref _RemotableHandle hwnd,
                    [In()] ref ushort pwsz);
    }

    /// <summary>
    /// Explicit layout puts hInproc and hRemote both at offset 0, which makes this a 4-byte union:
    /// writing one overwrites the other.
    /// </summary>
    [StructLayout(LayoutKind.Explicit, CharSet=CharSet.Ansi, Pack=4)]
    public struct __MIDL_IWinTypes_0009 {

        [FieldOffset(0)]
        public int hInproc;

        [FieldOffset(0)]
        public int hRemote;
    }

    /// <summary>
    /// Sequential layout with 4-byte packing puts fContext at offset 0 and the union u at offset 4,
    /// giving 8 bytes in all. Changing the field order breaks the wire layout.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, CharSet=CharSet.Ansi, Pack=4)]
    public struct _RemotableHandle {

        /// <summary>
        /// Tells the receiver which of the union's two overlapping members applies.
        /// </summary>
        public int fContext;

        public __MIDL_IWinTypes_0009 u;
    }

    /// <summary>
    /// Loads strings under a key, accepts additions and removals, and writes them back with Save.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("48DC34E1-9AA5-445A-9C25-6DDD8C9C461B")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IRegACSource {

        /// <summary>
        /// pwszKey is passed as a reference to the key's first character, and fCaseSensitive is an
        /// integer flag.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Load(
                    [In()] ref ushort pwszKey,
                    [In()] int cMaxStrings,
                    [In()] int fCaseSensitive);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Save();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AddString(
                    [In()] ref ushort pwszAdd);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RemoveString(
                    [In()] ref ushort pwszRemove);
    }

    /// <summary>
    /// Creatable coclass: new SrchAsstCharacterClass() makes the runtime create the COM object
    /// registered under this GUID. Each extern call is dispatched through the ISrchAsstCharacter
    /// vtable rather than running managed code.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [GuidAttribute("2AD1B782-53A4-4CDA-8A81-CD4DC6D716D4")]
    [TypeLibTypeAttribute(((short)(2)))]
    [ComImportAttribute()]
    public class SrchAsstCharacterClass : ISrchAsstCharacter, SrchAsstCharacter {

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SetCharacterSite(
                    [In()] [MarshalAs(UnmanagedType.Interface)] ISrchAsstCharacterSite psacs);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void EnumCharacters(
                    [MarshalAs(UnmanagedType.Interface)] out IEnumCharacters ppenmCharacters);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void LoadCharacter(
                    [In()] ref _tagCHARREQUEST pcr);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void GetCharacterSize(
                    [In()] ref tagSIZE psize);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void ShowCharacter(
                    [In()] int fShow);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SetCharacterPos(
                    [In()] int x,
                    [In()] int y,
                    [In()] int cx,
                    [In()] int cy);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void PlayAnimation(
                    [In()] ref _tagCHARREQUEST pcr);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void PlayRandomAnimation();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void StopAnimation(
                    [In()] uint dwId);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void StopAllAnimations(
                    [In()] int fIdle);
    }

    /// <summary>
    /// Coclass with one method, whose result arrives as an integer flag that is zero or nonzero.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("AC1B0D5D-DD59-4FF0-93F8-A84373821606")]
    [ComImportAttribute()]
    public class SearchCompanionInfoClass : ISearchCompanionInfo, SearchCompanionInfo {

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void IsSearchCompanionInetAvailable(
                    out int pfAvailable);
    }

    /// <summary>
    /// ComSourceInterfaces names the outgoing events interface as a null-separated list that ends
    /// with a double null.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("B791A095-A4AC-4312-8894-5B7E8FF5B3CD")]
    [ComSourceInterfacesAttribute("SrchUILib._ISrchAsstTipServiceEvents\0\0")]
    [ComImportAttribute()]
    public class SrchAsstTipServiceClass : ISrchAsstTipService, SrchAsstTipService, _ISrchAsstTipServiceEvents_Event {

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SatsAdvise(
                    [In()] [MarshalAs(UnmanagedType.Interface)] ISrchAsstTipSite psats,
                    out uint pdwCookie);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SatsUnadvise(
                    [In()] uint dwCookie);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void AddTips(
                    [In()] uint dwCookie,
                    [In()] ref _tagSATIPINFO rgti,
                    [In()] uint cTips);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void TriggerTip(
                    [In()] uint dwCookie,
                    [In()] uint nID);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void KillTip(
                    [In()] uint dwCookie,
                    [In()] uint nID);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void CancelCurrentTip();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void ResetAllTips(uint dwCookie);
    }

    /// <summary>
    /// Like the tip-service class, this names its events interface in ComSourceInterfaces and
    /// forwards its calls through the ISearchAssistant vtable.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("47C6C527-6204-4F91-849D-66E234DEE015")]
    [ComSourceInterfacesAttribute("SrchUILib._ISearchAssistantEvents\0\0")]
    [ComImportAttribute()]
    public class SearchAssistantClass : ISearchAssistant, SearchAssistant, _ISearchAssistantEvents_Event {

        /// <summary>
        /// The DispIds repeat those on ISearchAssistant, so late-bound and early-bound calls reach
        /// the same members. cx goes in and pcy comes back out.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(2)]
        public virtual extern void CalcBestHeight(
                    [In()] int cx,
                    out int pcy);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(3)]
        public virtual extern void SetSearchMode(
                    [In()] _tagSearchMode smSearchMode);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(4)]
        public virtual extern void StartNewSearch();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(5)]
        public virtual extern void NavigateToResults();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(6)]
        public virtual extern void SetSearchScope(
                    [In()] [MarshalAs(UnmanagedType.Struct)] ref object pvarScope);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(7)]
        public virtual extern void ShowCharacterContext();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(8)]
        public virtual extern void SetQueryFile(
                    [In()] [MarshalAs(UnmanagedType.Struct)] ref object pvarQueryFile);
    }

    /// <summary>
    /// 256 and 512 are single, distinct bits, so they can be OR-ed together and with an icon value
    /// without overlap.
    /// </summary>
    public enum _tagBalloonOptions {

        SATF_FLASH = 256,

        SATF_TINK = 512,
    }

    /// <summary>
    /// Icon values fill a two-bit field at bits 4 and 5: 0, 16, 32 and 48 are 0 to 3 shifted left
    /// by 4.
    /// </summary>
    public enum _tagBalloonIcon {

        SATF_ICONNONE = 0,

        SATF_ICONINFO = 16,

        SATF_ICONWARNING = 32,

        /// <summary>
        /// 48 equals 16 | 32, so HasFlag(SATF_ICONINFO) is also true for this value; mask with 48
        /// and compare for equality instead.
        /// </summary>
        SATF_ICONERROR = 48,
    }
}

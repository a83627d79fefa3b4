/*
 * Declares managed views of several COM ActiveX controls and their dispatch interfaces, so .NET
 * code can create the controls and call them. Creating a ComImport class with new makes the
 * runtime create the COM object from the class's Guid. Calls to its extern methods are forwarded
 * to the object through the _D interface it implements, matched by DispId rather than by name. The
 * events interface named in ComSourceInterfaces is what the runtime connects to the delegate types
 * at the end when a handler is attached. No state is kept on the managed side, and two classes
 * carry FLicensed, so creating them needs the control's run-time license.
 */
namespace LDVPCTLSLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Creatable control class whose members mirror _DLDVPFtpBbsConfig with identical DispIds. The
    /// ComSourceInterfaces string is a NUL-separated, double-NUL-terminated list of events
    /// interface names that the runtime advises through connection points.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("LDVPCTLSLib._DLDVPFtpBbsConfigEvents\0\0"), Guid("B91B0CAD-D866-11D1-B78C-00A0C99C7131"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public class LDVPFtpBbsConfigClass : _DLDVPFtpBbsConfig, LDVPFtpBbsConfig, _DLDVPFtpBbsConfigEvents_Event
    {
        /// <summary>
        /// DispId -552 is the standard OLE control id for the about box, so this asks the control
        /// to show its own about dialog.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();

        /// <summary>
        /// The string is passed as a BSTR that the runtime allocates for the call and frees
        /// afterwards. The int result is returned unchanged, and its meaning is set by the control.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddComputer([MarshalAs(UnmanagedType.BStr)] string computer);

        /// <summary>
        /// Any object may be passed. A managed object is wrapped so the control receives an
        /// IUnknown pointer for it.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int SetInterface([MarshalAs(UnmanagedType.IUnknown)] object iConfig);

        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int ShowConfigDlg();
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("LDVPCTLSLib._DLDVPResultsEvents\0\0"), Guid("8F6F6788-4009-11D1-8184-00A0C95C0756"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public partial class LDVPResultsClass : _DLDVPResults, LDVPResults, _DLDVPResultsEvents_Event
    {
        /// <summary>
        /// Same standard about-box id as in the other control classes. Each control answers it with
        /// its own dialog.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();

        /// <summary>
        /// The id 0x36 must stay equal to _DLDVPResults.AddLogLine. A mismatch would reach a
        /// different member of the control or fail the call.
        /// </summary>
        [DispId(0x36), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddLogLine([MarshalAs(UnmanagedType.BStr)] string LogLine, int lParam);

        [DispId(0x3e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ResetContent();

        [DispId(0x3d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ShowActionsMenu(int x, int y);

        /// <summary>
        /// The returned BSTR is converted to a managed string and released by the runtime. plID and
        /// plParam are passed by reference, so the control can read them and write new values back
        /// into the caller's variables.
        /// </summary>
        [DispId(0x37), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string EnumAllItems(ref int plID, ref int plParam);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3b)]
        public virtual extern void FilterDates(int lRange);

        /// <summary>
        /// Both DateTime arguments travel as OLE Automation DATE values. Because they are ref, the
        /// control's values are converted back into the caller's variables after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(60)]
        public virtual extern void GetDateFilters(ref DateTime startDate, ref DateTime endDate);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x39)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string EnumSelectedItems(ref int plID, ref int plParam);

        [DispId(0x34), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int SaveLog([MarshalAs(UnmanagedType.BStr)] string lpszFilename);

        [DispId(0x33), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ShowDetails();

        [DispId(0x3a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ShowReportDlg();

        [DispId(0x35), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int ShowFilterDlg();

        [DispId(0x38), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string EnumVisibleItems(ref int plID, ref int plParam);
    }

    /// <summary>
    /// Update manager control class, forwarding through _DLDVPUpdateManager. Its AddComputer uses
    /// DispId 3 while the FtpBbsConfig one uses 4, so ids cannot be copied between classes.
    /// </summary>
    [ComImport, Guid("D99C2ADA-AE36-11D1-8220-00A0C95C0756"), ComSourceInterfaces("LDVPCTLSLib._DLDVPUpdateManagerEvents\0\0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public class LDVPUpdateManagerClass : _DLDVPUpdateManager, LDVPUpdateManager, _DLDVPUpdateManagerEvents_Event
    {
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();

        /// <summary>
        /// The server name is marshaled as a BSTR. The int result is whatever the control returns.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int AddComputer([MarshalAs(UnmanagedType.BStr)] string lpszServer);

        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int ShowUpdateManagerDlg();
    }

    /// <summary>
    /// Update setup control class. Like the others, each method's DispId here must equal the one on
    /// _DLDVPUpdateSetup.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("407FE4AA-5D36-11D2-80D5-00A0C9749E83"), ComSourceInterfaces("LDVPCTLSLib._DLDVPUpdateSetupEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public class LDVPUpdateSetupClass : _DLDVPUpdateSetup, LDVPUpdateSetup, _DLDVPUpdateSetupEvents_Event
    {
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();

        /// <summary>
        /// Takes no arguments. Any input comes from the control's own state or dialog, and the int
        /// result comes from the control unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern int ConfigureConnection();

        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int DownloadUpdate();
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("FC894628-B91D-11D1-8254-00A0C95C0756"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), ComSourceInterfaces("LDVPCTLSLib._DLDVPVirusDetailsEvents\0\0")]
    public partial class LDVPVirusDetailsClass : _DLDVPVirusDetails, LDVPVirusDetails, _DLDVPVirusDetailsEvents_Event
    {
        /// <summary>
        /// Class members must keep the same DispIds as _DLDVPVirusDetails, because calls are
        /// forwarded through that interface.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();

        /// <summary>
        /// The three methods take the same flag and log-line pair and differ by DispId (3, 1, 2).
        /// Two return a bool from the control, while UpdateDialog returns nothing.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ShowEventDetails(int lPrevNextFlag, [MarshalAs(UnmanagedType.BStr)] string szLogLine);
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateDialog(int lPrevNextFlag, [MarshalAs(UnmanagedType.BStr)] string szLogLine);
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ShowVirusDetails(int lPrevNextFlag, [MarshalAs(UnmanagedType.BStr)] string szLogLine);
    }

    /// <summary>
    /// Hidden, dispatch-only interface: calls go through IDispatch::Invoke with the DispId. Member
    /// order here carries no meaning, and only the ids must agree with the control.
    /// </summary>
    [ComImport, Guid("4128E692-4BB9-11D1-8190-00A0C95C0756"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DLDVPActions
    {
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();

        /// <summary>
        /// Store and Load each hand an arbitrary object to the control as IUnknown and return the
        /// control's bool result.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Store([MarshalAs(UnmanagedType.IUnknown)] object iUnk);

        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Load([MarshalAs(UnmanagedType.IUnknown)] object iUnk);
    }

    /// <summary>
    /// Dispatch interface with edit-style selection members. Ids 0x12 through 0x15 are each used
    /// once.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("592DC44D-4977-11D1-818D-00A0C95C0756")]
    public interface _DLDVPEdit
    {
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();

        /// <summary>
        /// nStart and nEnd are passed by reference, so the control writes the selection bounds back
        /// into the caller's variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        void GetSel(ref int nStart, ref int nEnd);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        void LimitText(int nChars);

        /// <summary>
        /// The replacement text is marshaled as a BSTR, and bCanUndo is passed to the control as
        /// given.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        void ReplaceSel([MarshalAs(UnmanagedType.BStr)] string szNewText, bool bCanUndo);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x13)]
        void SetSel(int nStart, int nEnd, bool bNoScroll);
    }

    /// <summary>
    /// Both dialog methods return the control's bool result. Their ids are 4 and 5, alongside the
    /// standard about-box id.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("C8592488-513E-11D1-8194-00A0C95C0756"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DLDVPExtensions
    {
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        bool ShowExtensionsDlg();

        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool ShowTypesDlg();
    }

    /// <summary>
    /// The interface LDVPFtpBbsConfigClass forwards to. Its ids 2, 3 and 4 must match the class
    /// declarations exactly.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("B91B0CAB-D866-11D1-B78C-00A0C99C7131")]
    public interface _DLDVPFtpBbsConfig
    {
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        int AddComputer([MarshalAs(UnmanagedType.BStr)] string computer);

        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int SetInterface([MarshalAs(UnmanagedType.IUnknown)] object iConfig);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        int ShowConfigDlg();
    }

    /// <summary>
    /// The interface LDVPResultsClass forwards to. Apart from AboutBox, its ids run from 0x33 to
    /// 0x3e with each value used once, so a new member needs an id outside that range.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("592DC44A-4977-11D1-818D-00A0C95C0756")]
    public interface _DLDVPResults
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();

        /// <summary>
        /// Same DispId 0x36 as the class member. Changing one without the other breaks the
        /// forwarding.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x36)]
        int AddLogLine([MarshalAs(UnmanagedType.BStr)] string LogLine, int lParam);

        [DispId(0x3e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool ResetContent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3d)]
        void ShowActionsMenu(int x, int y);

        /// <summary>
        /// EnumAllItems, EnumVisibleItems and EnumSelectedItems share one signature and differ only
        /// in DispId (0x37, 0x38, 0x39).
        /// </summary>
        [DispId(0x37), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string EnumAllItems(ref int plID, ref int plParam);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3b)]
        void FilterDates(int lRange);

        /// <summary>
        /// Id 60 is 0x3c written in decimal, filling the gap between FilterDates (0x3b) and
        /// ShowActionsMenu (0x3d).
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(60)]
        void GetDateFilters(ref DateTime startDate, ref DateTime endDate);

        [DispId(0x39), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string EnumSelectedItems(ref int plID, ref int plParam);

        [DispId(0x34), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int SaveLog([MarshalAs(UnmanagedType.BStr)] string lpszFilename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x33)]
        void ShowDetails();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3a)]
        void ShowReportDlg();

        [DispId(0x35), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowFilterDlg();

        [DispId(0x38), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string EnumVisibleItems(ref int plID, ref int plParam);
    }

    /// <summary>
    /// Events interface the results control calls on connected sinks. The control fires each event
    /// by DispId, so ids 1 to 10, each used once, must match what the control sends.
    /// </summary>
    [ComImport, Guid("592DC44B-4977-11D1-818D-00A0C95C0756"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DLDVPResultsEvents
    {
        /// <summary>
        /// Fired with no arguments. A handler learns nothing from the call beyond its arrival.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PausetheScan();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void DestroyingItem(int lParam);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        void SelectionChanged(bool IsOldLogLine);

        /// <summary>
        /// The only event with several arguments. The computer name arrives as a BSTR that the
        /// runtime converts to a managed string before the handler runs.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ShowDetails(int ID, [MarshalAs(UnmanagedType.BStr)] string ComputerName, bool bInProgress, int lParam);

        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ActionRequested(int lAction);

        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void FilterEvents();

        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ScanDeliver();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        void AddToQuarantine();

        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void StarttheScan();

        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void StoptheScan();
    }

    /// <summary>
    /// One delegate per event method, hidden from COM. Each signature must match its event method
    /// exactly so the runtime's sink can forward the arguments.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DLDVPResultsEvents_ActionRequestedEventHandler(int lAction);

    [ComVisible(false)]
    public delegate void _DLDVPResultsEvents_AddToQuarantineEventHandler();

    [ComVisible(false)]
    public delegate void _DLDVPResultsEvents_DestroyingItemEventHandler(int lParam);

    [ComVisible(false)]
    public delegate void _DLDVPResultsEvents_FilterEventsEventHandler();

    [ComVisible(false)]
    public delegate void _DLDVPResultsEvents_PausetheScanEventHandler();

    [ComVisible(false)]
    public delegate void _DLDVPResultsEvents_ScanDeliverEventHandler();

    [ComVisible(false)]
    public delegate void _DLDVPResultsEvents_SelectionChangedEventHandler(bool IsOldLogLine);

    /// <summary>
    /// Repeats the BStr marshaling of the ShowDetails event so the computer name reaches handlers
    /// as a managed string.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DLDVPResultsEvents_ShowDetailsEventHandler(int ID, [MarshalAs(UnmanagedType.BStr)] string ComputerName, bool bInProgress, int lParam);

    [ComVisible(false)]
    public delegate void _DLDVPResultsEvents_StarttheScanEventHandler();

    /// <summary>
    /// Handler type for StoptheScan, DispId 10, the highest id in the results events interface.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DLDVPResultsEvents_StoptheScanEventHandler();
}

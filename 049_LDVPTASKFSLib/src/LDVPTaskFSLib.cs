/*
 * Declares the .NET bindings for a COM control that is driven through IDispatch and raises events
 * back to its host. Calls go one way: managed code calls methods on LDVPTaskFSClass, and the
 * runtime sends each one to the control by the DispId on the member. Events go the other way: the
 * control calls methods of _DLDVPTaskFSEvents on a _DLDVPTaskFSEvents_SinkHelper object. That sink
 * forwards each call to the delegate stored in its matching field, using one of the delegate types
 * declared at the end. The sink's fields are its only state.
 */
namespace LDVPTASKFSLib {
    
    
    /// <summary>
    /// ClassInterfaceType.None stops the runtime from generating a class interface. COM can
    /// therefore reach the sink only through the interfaces it implements, here _DLDVPTaskFSEvents.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DLDVPTaskFSEvents_SinkHelper : _DLDVPTaskFSEvents {
        
        /// <summary>
        /// Each public delegate field holds the handler for one event and is read by the event
        /// method of the same name. Null means no handler, and that method then does nothing.
        /// Assigning replaces the stored delegate, while combining with += adds a handler so that
        /// all combined handlers run in order.
        /// </summary>
        public _DLDVPTaskFSEvents_BeginRecordingEventHandler m_BeginRecordingDelegate;
        
        public _DLDVPTaskFSEvents_SaveScanEventHandler m_SaveScanDelegate;
        
        public _DLDVPTaskFSEvents_ScanEndingEventHandler m_ScanEndingDelegate;
        
        public _DLDVPTaskFSEvents_ScanStartingEventHandler m_ScanStartingDelegate;
        
        public _DLDVPTaskFSEvents_TaskStartingEventHandler m_TaskStartingDelegate;
        
        public _DLDVPTaskFSEvents_TaskEndingEventHandler m_TaskEndingDelegate;
        
        public _DLDVPTaskFSEvents_CreateTaskEventHandler m_CreateTaskDelegate;
        
        public _DLDVPTaskFSEvents_CreateGroupEventHandler m_CreateGroupDelegate;
        
        /// <summary>
        /// Starts at zero, and nothing shown here writes any other value to it.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Internal, so only code in this assembly can create a sink. It sets every handler field
        /// to null and the cookie to zero, so a new sink ignores all events until its fields are
        /// set.
        /// </summary>
        internal _DLDVPTaskFSEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_BeginRecordingDelegate = null;
            this.m_SaveScanDelegate = null;
            this.m_ScanEndingDelegate = null;
            this.m_ScanStartingDelegate = null;
            this.m_TaskStartingDelegate = null;
            this.m_TaskEndingDelegate = null;
            this.m_CreateTaskDelegate = null;
            this.m_CreateGroupDelegate = null;
        }
        
        /// <summary>
        /// Every event method follows this pattern: test the field for null, then call it. An event
        /// that has no handler is dropped silently and does not throw NullReferenceException.
        /// </summary>
        public void BeginRecording() {
            if ((this.m_BeginRecordingDelegate != null)) {
                this.m_BeginRecordingDelegate();
            }
        }
        
        /// <summary>
        /// The arguments are passed on unchanged and by position, so a, b and c arrive as
        /// szDescriptiveName, szDescription and szTaskname of the delegate type. Swapping them here
        /// would silently mislabel the strings.
        /// </summary>
        public void SaveScan(string a, string b, string c) {
            if ((this.m_SaveScanDelegate != null)) {
                this.m_SaveScanDelegate(a, b, c);
            }
        }
        
        public void ScanEnding() {
            if ((this.m_ScanEndingDelegate != null)) {
                this.m_ScanEndingDelegate();
            }
        }
        
        public void ScanStarting() {
            if ((this.m_ScanStartingDelegate != null)) {
                this.m_ScanStartingDelegate();
            }
        }
        
        public void TaskStarting() {
            if ((this.m_TaskStartingDelegate != null)) {
                this.m_TaskStartingDelegate();
            }
        }
        
        public void TaskEnding() {
            if ((this.m_TaskEndingDelegate != null)) {
                this.m_TaskEndingDelegate();
            }
        }
        
        /// <summary>
        /// The five arguments map by position onto the delegate's szGroupname, szTaskname,
        /// szTaskDescription, dwTaskID and dwImageID. The two ints are forwarded as received.
        /// </summary>
        public void CreateTask(string a, string b, string c, int d, int e) {
            if ((this.m_CreateTaskDelegate != null)) {
                this.m_CreateTaskDelegate(a, b, c, d, e);
            }
        }
        
        /// <summary>
        /// a, b and c reach the delegate as szGroup, bScanningTasks and lImageID, in the order that
        /// the interface declares them.
        /// </summary>
        public void CreateGroup(string a, bool b, int c) {
            if ((this.m_CreateGroupDelegate != null)) {
                this.m_CreateGroupDelegate(a, b, c);
            }
        }
    }
    
    // Processing coclass item: LDVPTaskFS
    // Interface: _DLDVPTaskFS - default = True
    // Interface: _DLDVPTaskFSEvents - source
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.GuidAttribute("64B4A5AE-0799-11D1-812A-00A0C95C0756")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfaces("LDVPTASKFSLib._DLDVPTaskFSEvents\0\0")]
    public partial class LDVPTaskFSClass : _DLDVPTaskFS, LDVPTaskFS, _DLDVPTaskFSEvents_Event {
        
        /// <summary>
        /// These extern methods have no body; the runtime supplies the call into the COM object.
        /// PreserveSig keeps the declared signature, so the bool returned is the method's result.
        /// Each DispId here must equal the DispId of the same method in _DLDVPTaskFS, because
        /// dispatch is done by number and not by name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(8)]
        public virtual extern bool Deinitialize();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(9)]
        public virtual extern bool EndTask();
        
        /// <summary>
        /// The int is passed through to the control as dwID. Nothing shown here checks its range.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(10)]
        public virtual extern bool StartTask(int dwID);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(11)]
        public virtual extern bool Initialize();
        
        /// <summary>
        /// lpstrSubKey is marshalled as a BSTR. iKey is a 16-bit short, so callers holding an int
        /// must narrow it themselves.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(12)]
        public virtual extern bool DoModalSchedule([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpstrSubKey, short iKey);
        
        /// <summary>
        /// The int dwPagemask is passed through unchanged under DispId 13.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(13)]
        public virtual extern bool DoModalConfig(int dwPagemask);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(14)]
        public virtual extern bool DeleteTask();
    }
    
    /// <summary>
    /// InterfaceIsIDispatch means every call goes through IDispatch::Invoke using the DispId, not a
    /// vtable slot. The order of members here therefore does not matter, but changing any DispId
    /// would send calls to a different method of the control.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.Guid("64B4A5AC-0799-11D1-812A-00A0C95C0756")]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DLDVPTaskFS {
        
        /// <summary>
        /// DispIds 8 to 14 are declared here, one per method, and LDVPTaskFSClass repeats them
        /// exactly.
        /// </summary>
        [System.Runtime.InteropServices.DispId(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool Deinitialize();
        
        [System.Runtime.InteropServices.DispId(9)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool EndTask();
        
        [System.Runtime.InteropServices.DispId(10)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool StartTask(int dwID);
        
        [System.Runtime.InteropServices.DispId(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool Initialize();
        
        /// <summary>
        /// The MarshalAs on lpstrSubKey must match the class's declaration, so both routes pass the
        /// string the same way.
        /// </summary>
        [System.Runtime.InteropServices.DispId(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DoModalSchedule([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string lpstrSubKey, short iKey);
        
        [System.Runtime.InteropServices.DispId(13)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DoModalConfig(int dwPagemask);
        
        [System.Runtime.InteropServices.DispId(14)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DeleteTask();
    }
    
    /// <summary>
    /// This is the outgoing interface that the control calls. The sink implements it, and the
    /// ComSourceInterfaces attribute on LDVPTaskFSClass names it. As a dispinterface it is matched
    /// by DispId, so the numbers 1 to 8 must stay as declared.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("64B4A5AD-0799-11D1-812A-00A0C95C0756")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DLDVPTaskFSEvents {
        
        /// <summary>
        /// DispId 1. The sink declares its methods in a different order, which is harmless because
        /// dispatch uses these numbers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreateGroup([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szGroup, bool bScanningTasks, int lImageID);
        
        /// <summary>
        /// Three BSTR strings followed by two ints. The sink and the matching delegate type repeat
        /// this exact parameter list.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreateTask([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szGroupname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szTaskname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szTaskDescription, int dwTaskID, int dwImageID);
        
        [System.Runtime.InteropServices.DispId(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TaskEnding();
        
        [System.Runtime.InteropServices.DispId(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TaskStarting();
        
        [System.Runtime.InteropServices.DispId(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScanStarting();
        
        [System.Runtime.InteropServices.DispId(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScanEnding();
        
        /// <summary>
        /// All three strings are marshalled as BSTRs. The sink's SaveScan passes them on as a, b
        /// and c.
        /// </summary>
        [System.Runtime.InteropServices.DispId(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveScan([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szDescriptiveName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szDescription, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szTaskname);
        
        /// <summary>
        /// DispId 8 here does not clash with Deinitialize's DispId 8, because each dispinterface
        /// has its own set of numbers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeginRecording();
    }

    /// <summary>
    /// ComVisible(false) hides the delegate types from COM. They exist only to type the handler
    /// fields of the sink.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DLDVPTaskFSEvents_BeginRecordingEventHandler();

    /// <summary>
    /// The parameters mirror _DLDVPTaskFSEvents.CreateGroup, so a handler receives exactly what the
    /// sink was called with.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DLDVPTaskFSEvents_CreateGroupEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szGroup, bool bScanningTasks, int lImageID);

    /// <summary>
    /// This signature must stay in step with both the interface's CreateTask and the sink's
    /// CreateTask. Otherwise the forwarding call in the sink would no longer compile.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DLDVPTaskFSEvents_CreateTaskEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szGroupname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szTaskname, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szTaskDescription, int dwTaskID, int dwImageID);

    /// <summary>
    /// Same three-string shape as the interface's SaveScan, with the same BSTR marshalling on each
    /// string.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DLDVPTaskFSEvents_SaveScanEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szDescriptiveName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szDescription, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string szTaskname);

    /// <summary>
    /// This and the delegates below take no arguments, matching the parameterless ScanEnding,
    /// ScanStarting, TaskEnding and TaskStarting events.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DLDVPTaskFSEvents_ScanEndingEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DLDVPTaskFSEvents_ScanStartingEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DLDVPTaskFSEvents_TaskEndingEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DLDVPTaskFSEvents_TaskStartingEventHandler();
}

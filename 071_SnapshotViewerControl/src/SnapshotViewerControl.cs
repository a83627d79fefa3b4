/*
 * Declares the managed view of a COM snapshot viewer control: a zoom enum, a command interface, an
 * event dispatch interface, the COM class that joins them, and a sink that turns COM event calls
 * into delegate calls. Callers send commands through the ISnapshotViewer methods on
 * SnapshotViewerClass, which the runtime forwards to the native object. Events flow the other way:
 * the native control calls DSnapshotViewerEvents methods on a DSnapshotViewerEvents_SinkHelper,
 * which invokes the delegate stored in the matching field. A sink whose delegate field is null
 * drops that event silently.
 */
namespace SnapshotViewerControl {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The two fit modes come first, then fixed percentages from largest to smallest, so from 2 on
    /// a larger value means a smaller zoom; for example snapZoom150Percent is 3 and
    /// snapZoom50Percent is 6.
    /// </summary>
    public enum SnapZoom {
        
        snapZoomToFit = 0,
        
        snapZoomToFill = 1,
        
        snapZoom200Percent = 2,
        
        snapZoom150Percent = 3,
        
        snapZoom100Percent = 4,
        
        snapZoom75Percent = 5,
        
        snapZoom50Percent = 6,
        
        snapZoom25Percent = 7,
        
        snapZoom10Percent = 8,
    }
    
    /// <summary>
    /// These delegate types are hidden from COM; they serve only managed code, as the sink helper's
    /// fields and the class's event types.
    /// </summary>
    [ComVisible(false)]
    public delegate void DSnapshotViewerEvents_ReadyStateChangeEventHandler(int ReadyState);
    
    [ComVisible(false)]
    public delegate void DSnapshotViewerEvents_ProgressEventHandler(int Amount);
    
    [ComVisible(false)]
    public delegate void DSnapshotViewerEvents_LastPageEventHandler();
    
    [ComVisible(false)]
    public delegate void DSnapshotViewerEvents_NextPageEventHandler();
    
    [ComVisible(false)]
    public delegate void DSnapshotViewerEvents_PrevPageEventHandler();
    
    [ComVisible(false)]
    public delegate void DSnapshotViewerEvents_FirstPageEventHandler();
    
    /// <summary>
    /// Because this is a ComImport interface, the runtime maps its methods to the native object by
    /// their declared position, so reordering, inserting or removing members would send calls to
    /// the wrong native entry.
    /// </summary>
    [Guid("EE7C5CD0-368C-11D0-AD81-00A0C90DC8D9")]
    [ComImport()]
    [TypeLibType(((short)(4176)))]
    public interface ISnapshotViewer {
        
        /// <summary>
        /// PreserveSig with a void return means a failure result from the native call is dropped
        /// rather than thrown as an exception.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
        
        /// <summary>
        /// A caller that omits the argument gets true, so the print dialog is shown unless false is
        /// passed explicitly.
        /// </summary>
        [DispId(200)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PrintSnapshot([In, Optional, DefaultParameterValue(true)] bool fShowDialog);
        
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FirstPage();
        
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PreviousPage();
        
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NextPage();
        
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LastPage();
        
        /// <summary>
        /// Both sizes come back through out parameters; neither has a defined value until the call
        /// returns normally.
        /// </summary>
        [DispId(205)]
        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetDesiredExtents(out int pdxDesired, out int pdyDesired);
        
        /// <summary>
        /// Like AboutBox, this uses PreserveSig, so a failure here raises no exception.
        /// </summary>
        [DispId(206)]
        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NotifyDataChanged();
        
        /// <summary>
        /// Each of the three strings is marshaled as a BSTR.
        /// </summary>
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PrintSnapshotDirect([In, MarshalAs(UnmanagedType.BStr)] string bstrDriverName, [In, MarshalAs(UnmanagedType.BStr)] string bstrPrinterName, [In, MarshalAs(UnmanagedType.BStr)] string bstrPortName);
    }
    
    /// <summary>
    /// Declared as a pure dispatch interface, so the native control calls these methods by DispId
    /// and not by position; declaration order does not matter, but the DispIds must not change.
    /// </summary>
    [TypeLibType(((short)(4112)))]
    [Guid("EFAF8180-368C-11D0-AD81-00A0C90DC8D9")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface DSnapshotViewerEvents {
        
        [DispId(-609)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReadyStateChange(int ReadyState);
        
        [DispId(1958)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Progress(int Amount);
        
        /// <summary>
        /// The page events use DispIds 500 to 503 in the order first, previous, next, last, listed
        /// here in reverse.
        /// </summary>
        [DispId(503)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LastPage();
        
        [DispId(502)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NextPage();
        
        [DispId(501)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PrevPage();
        
        [DispId(500)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FirstPage();
    }
    
    /// <summary>
    /// The source interface list is a null-separated string ending in a double null; the type named
    /// here must match the event interface's full name exactly.
    /// </summary>
    [ComSourceInterfaces("SnapshotViewerControl.DSnapshotViewerEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("F0E42D60-368C-11D0-AD81-00A0C90DC8D9")]
    [TypeLibType(((short)(2)))]
    [ComImport()]
    public class SnapshotViewerClass : ISnapshotViewer, SnapshotViewer, DSnapshotViewerEvents_Event {
        
        /// <summary>
        /// Each extern member has no managed body; the runtime routes the call to the native object
        /// through the interface that has the same DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(-552)]
        public virtual extern  void AboutBox();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(200)]
        public virtual extern  void PrintSnapshot([In, Optional, DefaultParameterValue(true)] bool fShowDialog);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(201)]
        public virtual extern  void FirstPage();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(202)]
        public virtual extern  void PreviousPage();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(203)]
        public virtual extern  void NextPage();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(204)]
        public virtual extern  void LastPage();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(205)]
        [TypeLibFunc(((short)(64)))]
        public virtual extern  void GetDesiredExtents(out int pdxDesired, out int pdyDesired);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(206)]
        [TypeLibFunc(((short)(64)))]
        public virtual extern  void NotifyDataChanged();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(207)]
        public virtual extern  void PrintSnapshotDirect([In, MarshalAs(UnmanagedType.BStr)] string bstrDriverName, [In, MarshalAs(UnmanagedType.BStr)] string bstrPrinterName, [In, MarshalAs(UnmanagedType.BStr)] string bstrPortName);

        /// <summary>
        /// ReadyStateChange and Progress have no clashing method, so they keep their plain names.
        /// </summary>
        public virtual extern event DSnapshotViewerEvents_ReadyStateChangeEventHandler ReadyStateChange;
        public virtual extern event DSnapshotViewerEvents_ProgressEventHandler Progress;
        /// <summary>
        /// LastPage, NextPage and FirstPage are also command method names on this class, so these
        /// events carry the interface prefix to avoid a name clash; PrevPage needs no prefix
        /// because the command method is named PreviousPage.
        /// </summary>
        public virtual extern event DSnapshotViewerEvents_LastPageEventHandler DSnapshotViewerEvents_Event_LastPage;
        public virtual extern event DSnapshotViewerEvents_NextPageEventHandler DSnapshotViewerEvents_Event_NextPage;
        public virtual extern event DSnapshotViewerEvents_PrevPageEventHandler PrevPage;
        public virtual extern event DSnapshotViewerEvents_FirstPageEventHandler DSnapshotViewerEvents_Event_FirstPage;
    }
    
    /// <summary>
    /// Handed to the native control as the event receiver; each interface method forwards to one
    /// delegate field.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DSnapshotViewerEvents_SinkHelper : DSnapshotViewerEvents {
        
        /// <summary>
        /// Each field holds at most one delegate, possibly a multicast one; null means no listener
        /// for that event.
        /// </summary>
        public DSnapshotViewerEvents_ReadyStateChangeEventHandler m_ReadyStateChangeDelegate;
        
        public DSnapshotViewerEvents_ProgressEventHandler m_ProgressDelegate;
        
        public DSnapshotViewerEvents_LastPageEventHandler m_LastPageDelegate;
        
        public DSnapshotViewerEvents_NextPageEventHandler m_NextPageDelegate;
        
        public DSnapshotViewerEvents_PrevPageEventHandler m_PrevPageDelegate;
        
        public DSnapshotViewerEvents_FirstPageEventHandler m_FirstPageDelegate;
        
        /// <summary>
        /// An int the constructor sets to zero; nothing shown here reads it.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The internal constructor lets only this assembly create sinks.
        /// </summary>
        internal DSnapshotViewerEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_ReadyStateChangeDelegate = null;
            this.m_ProgressDelegate = null;
            this.m_LastPageDelegate = null;
            this.m_NextPageDelegate = null;
            this.m_PrevPageDelegate = null;
            this.m_FirstPageDelegate = null;
        }
        
        /// <summary>
        /// Passes the ready-state value to the delegate unchanged; with no delegate set, the call
        /// from the control returns without doing anything.
        /// </summary>
        public void ReadyStateChange(int a) {
            if ((this.m_ReadyStateChangeDelegate != null)) {
                this.m_ReadyStateChangeDelegate.Invoke(a);
            }
        }
        
        /// <summary>
        /// Same pattern as ReadyStateChange: the amount is forwarded as-is, and a null delegate
        /// turns the event into a no-op instead of a NullReferenceException.
        /// </summary>
        public void Progress(int a) {
            if ((this.m_ProgressDelegate != null)) {
                this.m_ProgressDelegate.Invoke(a);
            }
        }
        
        /// <summary>
        /// The four page events carry no data, so each calls its delegate with no arguments when
        /// one is set.
        /// </summary>
        public void LastPage() {
            if ((this.m_LastPageDelegate != null)) {
                this.m_LastPageDelegate();
            }
        }
        
        public void NextPage() {
            if ((this.m_NextPageDelegate != null)) {
                this.m_NextPageDelegate();
            }
        }
        
        public void PrevPage() {
            if ((this.m_PrevPageDelegate != null)) {
                this.m_PrevPageDelegate();
            }
        }
        
        /// <summary>
        /// FirstPage completes the set; as with the other handlers, whatever a delegate throws goes
        /// back to the native caller.
        /// </summary>
        public void FirstPage() {
            if ((this.m_FirstPageDelegate != null)) {
                this.m_FirstPageDelegate();
            }
        }
    }
}

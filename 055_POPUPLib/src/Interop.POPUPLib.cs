/*
 * Wraps a COM popup control for managed code: a dispatch interface with two commands, an event
 * interface with one Click event, a sink that forwards incoming Click calls to a delegate, and the
 * coclass whose extern members the runtime routes to the COM object. Click events travel from the
 * control into _DPopupEvents_SinkHelper.Click and then to the stored handler.
 */
namespace POPUPLib {
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DPopupEvents_ClickEventHandler();

    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("8F0DD2C8-786E-11D0-A671-000092909AB2")]
    [System.Runtime.InteropServices.InterfaceType(2)]
    [System.Runtime.InteropServices.TypeLibType(4112)]
    public interface _DPopup {
        /// <summary>
        /// -551 is the standard DISPID_DOCLICK; -552 below is DISPID_ABOUTBOX.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-551)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig|System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DoClick();
        
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig|System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
    }
    
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("8F0DD2C9-786E-11D0-A671-000092909AB2")]
    [System.Runtime.InteropServices.InterfaceType(2)]
    [System.Runtime.InteropServices.TypeLibType(4096)]
    public interface _DPopupEvents {
        /// <summary>
        /// -600 is the standard DISPID_CLICK id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-600)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig|System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Click();
    }
    
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DPopupEvents_SinkHelper : _DPopupEvents {
        
        /// <summary>
        /// Null means no subscriber, so Click then does nothing.
        /// </summary>
        public _DPopupEvents_ClickEventHandler m_ClickDelegate;
        
        /// <summary>
        /// The constructor sets this to 0, and nothing in this class reads it.
        /// </summary>
        public int m_dwCookie;

        public void Click() {
            // The check lets Click arrive before any handler is set without throwing
            // NullReferenceException.
            if ((this.m_ClickDelegate != null)) {
                this.m_ClickDelegate();
            }
        }
        
        internal _DPopupEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_ClickDelegate = null;
        }
    }
    
    /// <summary>
    /// The list is null-separated and ends in a double null, naming _DPopupEvents as the only
    /// source interface.
    /// </summary>
    [System.Runtime.InteropServices.ComSourceInterfaces("POPUPLib._DPopupEvents\0\0")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("8F0DD2CA-786E-11D0-A671-000092909AB2")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibType(34)]
    public class PopupClass : _DPopup, Popup, _DPopupEvents_Event {
        
        [System.Runtime.InteropServices.DispIdAttribute(-551)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig|System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DoClick();
        
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig|System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
        /// <summary>
        /// Its handler type matches the delegate that the sink invokes.
        /// </summary>
        public virtual extern event _DPopupEvents_ClickEventHandler Click;
    }
}

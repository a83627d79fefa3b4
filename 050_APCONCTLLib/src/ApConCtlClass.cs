/*
 * Declares the COM contract of an ActiveX control: a dispatch interface for its methods, a
 * dispatch interface for the events it raises, matching delegate types, a sink class that turns
 * incoming events into delegate calls, and the class whose extern members the runtime routes to
 * the COM object. Calls on ApConCtlClass pass through the runtime to the native control. Events
 * come back from the control into _DApConCtlEvents_SinkHelper, which invokes whichever delegate is
 * stored in the matching field. Members whose int return is marshalled as Error hand back the raw
 * HRESULT instead of throwing.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace APCONCTLLib
{
    /// <summary>
    /// The control invokes these through IDispatch by dispatch ID, so the DispId values, not the
    /// member names or their order, decide which method receives each event.
    /// </summary>
    [ComImport, Guid("FA6C3B49-5D78-11D3-AEAE-0004ACCF1791"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DApConCtlEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void HTMLButtonClick([MarshalAs(UnmanagedType.Struct)] [In] object APData);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void ICABrowser(int Type, [MarshalAs(UnmanagedType.Struct)] [In] object Name, [MarshalAs(UnmanagedType.Struct)] [In] object URL);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        void ICAPreference(int Type, [MarshalAs(UnmanagedType.Struct)] [In] object Name, [MarshalAs(UnmanagedType.Struct)] [In] object URL);
    }

    [ComImport, Guid("FA6C3B48-5D78-11D3-AEAE-0004ACCF1791"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DApConCtl
    {
        /// <summary>
        /// PreserveSig together with an Error-marshalled int return makes a failure HRESULT come
        /// back as a plain number instead of an exception, so callers must check the value
        /// themselves.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        [return: MarshalAs(UnmanagedType.Error)]
        int Initialize();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void UnInitialize();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        [return: MarshalAs(UnmanagedType.Error)]
        int ChangeHostUi([MarshalAs(UnmanagedType.IDispatch)] [In] object HTMLDocument);
        /// <summary>
        /// -552 is the standard COM dispatch ID for showing a control's about box.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
    }

    /// <summary>
    /// ComVisible(false) keeps these delegate types hidden from COM. Their parameter lists mirror
    /// the event methods, so the sink can forward arguments unchanged.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DApConCtlEvents_ICAPreferenceEventHandler(int Type, [MarshalAs(UnmanagedType.Struct)] [In] object Name, [MarshalAs(UnmanagedType.Struct)] [In] object URL);

    [ComVisible(false)]
    public delegate void _DApConCtlEvents_ICABrowserEventHandler(int Type, [MarshalAs(UnmanagedType.Struct)] [In] object Name, [MarshalAs(UnmanagedType.Struct)] [In] object URL);

    [ComVisible(false)]
    public delegate void _DApConCtlEvents_HTMLButtonClickEventHandler([MarshalAs(UnmanagedType.Struct)] [In] object APData);

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DApConCtlEvents_SinkHelper : _DApConCtlEvents
    {
        /// <summary>
        /// Public fields let code outside the class attach a handler. Each field holds one delegate
        /// value, which may itself be multicast.
        /// </summary>
        public _DApConCtlEvents_ICAPreferenceEventHandler m_ICAPreferenceDelegate;
        public _DApConCtlEvents_ICABrowserEventHandler m_ICABrowserDelegate;
        public _DApConCtlEvents_HTMLButtonClickEventHandler m_HTMLButtonClickDelegate;
        /// <summary>
        /// Set to 0 by the constructor; nothing in this class reads or changes it after that.
        /// </summary>
        public int m_dwCookie;

        public void ICAPreference(int type, object name, object url)
        {
            // Without this null check, an event with no stored handler would throw
            // NullReferenceException back into the control; with it, the event is dropped.
            if (m_ICAPreferenceDelegate != null)
                this.m_ICAPreferenceDelegate(type, name, url);
        }

        public void ICABrowser(int type, object name, object url)
        {
            if (m_ICABrowserDelegate != null)
                this.m_ICABrowserDelegate(type, name, url);
        }

        public void HTMLButtonClick(object apData)
        {
            if (m_HTMLButtonClickDelegate != null)
                this.m_HTMLButtonClickDelegate(apData);
        }

        /// <summary>
        /// Internal, so only code in this assembly can create a sink; every field starts empty.
        /// </summary>
        internal _DApConCtlEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ICAPreferenceDelegate = null;
            m_ICABrowserDelegate = null;
            m_HTMLButtonClickDelegate = null;
        }
    }

    [ComImport, Guid("FA6C3B4A-5D78-11D3-AEAE-0004ACCF1791"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("APCONCTLLib._DApConCtlEvents\0\0")]
    public partial class ApConCtlClass : _DApConCtl, ApConCtl, _DApConCtlEvents_Event
    {
        /// <summary>
        /// Extern with InternalCall means there is no managed body; the runtime dispatches each
        /// call to the COM object behind this instance.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Error)]
        public virtual extern int Initialize();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void UnInitialize();
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Error)]
        public virtual extern int ChangeHostUi([MarshalAs(UnmanagedType.IDispatch), In] object HTMLDocument);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        public virtual extern void AboutBox();
    }
}

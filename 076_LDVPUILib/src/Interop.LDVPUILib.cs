/*
 * Declares COM interop types for an ActiveX control. LDVPUIClass is the imported coclass, and its
 * Load, Store and AboutBox calls are dispatched by DispId through the _DLDVPUI dispatch interface.
 * _DLDVPUIEvents_EventProvider wraps the control as a connection-point container, finds the
 * connection point for the control's event interface and keeps a list of sink helpers. Each sink
 * helper carries the cookie of one event subscription.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;


namespace LDVPUILib
{
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DLDVPUIEvents_SinkHelper : _DLDVPUIEvents
    {
        /// <summary>
        /// Connection-point cookie for this sink; the constructor starts it at zero.
        /// </summary>
        public int m_dwCookie;

        internal _DLDVPUIEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }

    internal sealed class _DLDVPUIEvents_EventProvider : _DLDVPUIEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Requires m_ConnectionPointContainer, which only the constructor sets, so it must run
        /// after construction.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            // Event interface IID as 16 raw bytes in Guid's byte layout, passed by ref as
            // FindConnectionPoint requires.
            Guid eventsIid = new Guid(new byte[] { 0xc1, 4, 0x66, 0x53, 0x2e, 0xb8, 0xd1, 0x11, 130, 0x52, 0, 160, 0xc9, 0x5c, 7, 0x56 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsIid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public _DLDVPUIEvents_EventProvider(object container)
        {
            // The cast throws InvalidCastException if the object is not a connection-point
            // container.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        public void Dispose()
        {
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// The runtime supplies the method bodies (InternalCall), and ComSourceInterfaces names the
    /// event interface the control raises.
    /// </summary>
    [Guid("536604C2-B82E-11D1-8252-00A0C95C0756"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl), ComSourceInterfaces("LDVPUILib._DLDVPUIEvents\0\0"), ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class LDVPUIClass : _DLDVPUI,LDVPUI,  _DLDVPUIEvents_Event
    {
        /// <summary>
        /// DispIds 5 and 6 match those on _DLDVPUI, so both declarations reach the same dispatch
        /// members.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern sbyte Load();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern sbyte Store();
        /// <summary>
        /// DispId -552 is the standard ActiveX about-box member.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void AboutBox();
    }

    /// <summary>
    /// Dispatch-only interface: calls go through IDispatch.Invoke by DispId, not through a vtable.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("536604C0-B82E-11D1-8252-00A0C95C0756")]
    public interface _DLDVPUI
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        sbyte Load();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        sbyte Store();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-552)]
        void AboutBox();
    }
}

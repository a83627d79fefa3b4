/*
 * Declares managed COM bindings for an RS232 control: a dispatch interface, a coclass that
 * forwards each call to the COM object through the runtime, and event plumbing. Calls are matched
 * to the COM side by their DispId, not by their name or their order. The event provider holds the
 * object's connection-point container, looks up the events connection point there, and keeps a
 * list for sink helpers, each of which stores a cookie.
 */
namespace RS232Lib {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch-only interface, so each call is late-bound through IDispatch using the DispId on
    /// the member.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(((short)(2)))]
    [GuidAttribute("E6156893-5A32-4227-A61A-E627670A00AC")]
    [TypeLibTypeAttribute(((short)(4096)))]
    public interface _DRS232 {

        /// <summary>
        /// -552 is the standard ActiveX about-box dispatch ID.
        /// </summary>
        [DispIdAttribute(-552)]
        [MethodImplAttribute(((MethodImplOptions)(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)))]
        void AboutBox();

        [DispIdAttribute(1)]
        [MethodImplAttribute(((MethodImplOptions)(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)))]
        void ShowTransferDlg();

        [DispIdAttribute(3)]
        [MethodImplAttribute(((MethodImplOptions)(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)))]
        int GetConnectionType();

        /// <summary>
        /// Both arguments are marshalled as BSTRs.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(((MethodImplOptions)(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)))]
        void SetString([MarshalAsAttribute(UnmanagedType.BStr)] string key, [MarshalAsAttribute(UnmanagedType.BStr)] string value);
    }

    /// <summary>
    /// The extern methods have no managed body: the runtime routes each one to the COM object, so
    /// their DispIds must match the ones on _DRS232.
    /// </summary>
    [TypeLibTypeAttribute(((short)(34)))]
    [ClassInterfaceAttribute(((short)(0)))]
    [ComSourceInterfacesAttribute("RS232Lib._DRS232Events\0\0")]
    [GuidAttribute("5341B74B-B1FB-46D9-A646-80E47E71CABA")]
    [ComImportAttribute()]
    public class RS232Class : _DRS232, RS232, _DRS232Events_Event {

        [DispIdAttribute(-552)]
        [MethodImplAttribute(((MethodImplOptions)(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)))]
        public virtual extern void AboutBox();

        [DispIdAttribute(1)]
        [MethodImplAttribute(((MethodImplOptions)(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)))]
        public virtual extern void ShowTransferDlg();

        [DispIdAttribute(3)]
        [MethodImplAttribute(((MethodImplOptions)(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)))]
        public virtual extern int GetConnectionType();

        [DispIdAttribute(5)]
        [MethodImplAttribute(((MethodImplOptions)(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)))]
        public virtual extern void SetString([MarshalAsAttribute(UnmanagedType.BStr)] string key, [MarshalAsAttribute(UnmanagedType.BStr)] string value);
    }

    [ClassInterfaceAttribute(((short)(0)))]
    public sealed class _DRS232Events_SinkHelper : _DRS232Events {
        /// <summary>
        /// Holds the cookie that identifies this sink's connection; the constructor sets it to 0.
        /// </summary>
        public int m_dwCookie;

        internal _DRS232Events_SinkHelper() {
            this.m_dwCookie = 0;
        }
    }

    internal sealed partial class _DRS232Events_EventProvider : _DRS232Events_Event, IDisposable {
        /// <summary>
        /// Runs the finalization logic right away, then tells the GC to skip the finalizer so that
        /// logic does not run a second time.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Finds the events connection point on the container and creates an empty sink-helper
        /// list; m_ConnectionPoint and m_aEventSinkHelpers stay null until this runs.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            // GUID of the events interface whose connection point is requested.
            System.Guid eventsGuid = new System.Guid(new byte[] {46, 247, 180, 82, 141, 127, 104, 66, 178, 150, 231, 205, 72, 8, 137, 101});
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// The cast throws InvalidCastException if the object does not implement
        /// UCOMIConnectionPointContainer.
        /// </summary>
        public _DRS232Events_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }

        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        private System.Collections.ArrayList m_aEventSinkHelpers;

        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
    }
}

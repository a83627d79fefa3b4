/*
 * COM interop declarations for an external ASF chopper component: a creatable class, its dual
 * command interface, a dispatch-only event interface, and delegate types matching each event.
 * Callers configure the object through set_CommandEntry and drive it with Start and Stop. The
 * object reports back through Finished, Info and Progress. IASFChopperEvent_SinkHelper implements
 * the event interface by forwarding each callback to an optional delegate.
 */
namespace ASFCHOPLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each callback returns 0 when no delegate is assigned; otherwise it returns whatever the
    /// delegate returns.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IASFChopperEvent_SinkHelper : IASFChopperEvent {
        // Methods
        internal IASFChopperEvent_SinkHelper() {
            // Nothing in this type reads or updates the cookie after construction.
            this.m_dwCookie = 0;
            this.m_ProgressDelegate = null;
            this.m_InfoDelegate = null;
            this.m_FinishedDelegate = null;
        }

        public int Finished(int a) {
            if (this.m_FinishedDelegate != null) {
                return this.m_FinishedDelegate(a);
            }
            return 0;
        }

        public int Info(int a, object b) {
            if (this.m_InfoDelegate != null) {
                return this.m_InfoDelegate(a, b);
            }
            return 0;
        }

        public int Progress(int a) {
            if (this.m_ProgressDelegate != null) {
                return this.m_ProgressDelegate(a);
            }
            return 0;
        }

        // Fields
        public int m_dwCookie;
        /// <summary>
        /// Public and settable directly, so null means the matching callback is ignored.
        /// </summary>
        public IASFChopperEvent_FinishedEventHandler m_FinishedDelegate;
        public IASFChopperEvent_InfoEventHandler m_InfoDelegate;
        public IASFChopperEvent_ProgressEventHandler m_ProgressDelegate;
    }

    /// <summary>
    /// ComImport with extern members means the runtime forwards every call and event subscription
    /// to the COM object. ComSourceInterfaces names IASFChopperEvent as the outgoing event
    /// interface in a double-null-terminated list.
    /// </summary>
    [ComImport, Guid("4D671823-9A5A-11D3-8EDC-00C04F6109CF"), ComSourceInterfaces("ASFCHOPLib.IASFChopperEvent\0\0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ASFChopperClass : IASFChopper, ASFChopper, IASFChopperEvent_Event {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
        public virtual extern void Start(ref int hWorker);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(15)]
        public virtual extern void Stop();
        /// <summary>
        /// SpecialName marks this as a property setter. It takes three parameters, so from COM it
        /// is an indexed property write, and both strings are marshalled as BSTR.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
        public virtual extern void set_CommandEntry([In] int mstime, [In, MarshalAs(UnmanagedType.BStr)] string type, [In, MarshalAs(UnmanagedType.BStr)] string p2);
        public virtual extern event IASFChopperEvent_FinishedEventHandler Finished;
        public virtual extern event IASFChopperEvent_InfoEventHandler Info;
        public virtual extern event IASFChopperEvent_ProgressEventHandler Progress;
    }

    [ComImport, Guid("4D671820-9A5A-11D3-8EDC-00C04F6109CF"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IASFChopper {
        /// <summary>
        /// The DispIds must match the class members above, because dual-interface callers dispatch
        /// by ID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
        void Start(ref int hWorker);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(15)]
        void Stop();
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
        void set_CommandEntry([In] int mstime, [In, MarshalAs(UnmanagedType.BStr)] string type, [In, MarshalAs(UnmanagedType.BStr)] string p2);
    }

    [ComImport, Guid("4D671822-9A5A-11D3-8EDC-00C04F6109CF"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IASFChopperEvent {
        /// <summary>
        /// PreserveSig returns the int to COM as the raw result, instead of the runtime turning it
        /// into an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        int Finished([In] int hr);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        int Info([In] int InfoID, [In, MarshalAs(UnmanagedType.Struct)] object val);
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int Progress([In] int Percent);
    }

    /// <summary>
    /// ComVisible(false) keeps these managed-only delegates out of the COM type export, while their
    /// signatures mirror the event methods.
    /// </summary>
    [ComVisible(false)]
    public delegate int IASFChopperEvent_FinishedEventHandler([In] int hr);

    [ComVisible(false)]
    public delegate int IASFChopperEvent_InfoEventHandler([In] int InfoID, [In, MarshalAs(UnmanagedType.Struct)] object val);

    [ComVisible(false)]
    public delegate int IASFChopperEvent_ProgressEventHandler([In] int Percent);
}

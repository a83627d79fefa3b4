/*
 * Declares COM interop bindings: a dual interface INetMeeting whose five methods are reached by
 * DispIds 100 to 104, a creatable coclass NetMeetingClass whose extern members the runtime
 * forwards to the COM object, and an IDispatch event interface with two events. A sealed sink
 * class receives those event calls and invokes whichever delegates are stored in its fields. The
 * two parameterless delegate types carry the event handlers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using ComTypes = System.Runtime.InteropServices.ComTypes;
using System.Security.Permissions;

namespace NetMeetingLib
{
/// <summary>
/// Late-bound calls are matched by DispId, so each number must agree with the COM type library;
/// renaming a method here does not change which COM member is called.
/// </summary>
[Guid("5572984E-7A76-11D2-9334-0000F875AE17")]
[ComImport]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface INetMeeting
    {
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int Version();

[DispId(101)]
[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void UnDock();

[DispId(102)]
[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int IsInConference();

[DispId(103)]
[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void CallTo([In][MarshalAs(UnmanagedType.BStr)] string strCallToString);

[DispId(104)]
[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void LeaveConference();
    }
    /// <summary>
    /// ComSourceInterfaces takes a null-separated list of event interface names, ended by an extra
    /// null. ClassInterfaceType.None means no class interface is generated, so COM sees the class
    /// only through the interfaces it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    [Guid("3E9BAF2D-7A79-11D2-9334-0000F875AE17")]
    [ComSourceInterfaces("NetMeetingLib._INetMeetingEvents\0\0")]
    public class NetMeetingClass : INetMeeting, NetMeeting, _INetMeetingEvents_Event
    {
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int Version();

[DispId(101)]
[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void UnDock();

[DispId(102)]
[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int IsInConference();

[DispId(103)]
[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void CallTo([In][MarshalAs(UnmanagedType.BStr)] string strCallToString);

[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
[DispId(104)]
        public virtual extern void LeaveConference();
        /// <summary>
        /// Both events are extern, so their add and remove accessors are supplied by the runtime
        /// rather than written in C#.
        /// </summary>
        public virtual extern event _INetMeetingEvents_ConferenceStartedEventHandler ConferenceStarted;
        public virtual extern event _INetMeetingEvents_ConferenceEndedEventHandler ConferenceEnded;
    }
    [Guid("3E9BAF2C-7A79-11D2-9334-0000F875AE17")]
[TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport]
[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _INetMeetingEvents
    {
        /// <summary>
        /// PreserveSig tells the runtime not to turn a failing HRESULT from these event methods
        /// into a managed exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(202)]
        void ConferenceStarted();

[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
[DispId(203)]
        void ConferenceEnded();
    }
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _INetMeetingEvents_SinkHelper : _INetMeetingEvents
    {
        /// <summary>
        /// The cookie starts at 0 and only the constructor sets it here.
        /// </summary>
        public int m_dwCookie;
        public _INetMeetingEvents_ConferenceEndedEventHandler m_ConferenceEndedDelegate;
        public _INetMeetingEvents_ConferenceStartedEventHandler m_ConferenceStartedDelegate;

        /// <summary>
        /// If no handler is stored, the event is ignored instead of throwing a
        /// NullReferenceException.
        /// </summary>
        public void ConferenceEnded()
        {
            if (this.m_ConferenceEndedDelegate != null)
                this.m_ConferenceEndedDelegate();
        }

        public void ConferenceStarted()
        {
            if (this.m_ConferenceStartedDelegate != null)
                this.m_ConferenceStartedDelegate();
        }

        /// <summary>
        /// Because the constructor is internal, only code in this assembly can create a sink.
        /// </summary>
        internal _INetMeetingEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ConferenceEndedDelegate = null;
            this.m_ConferenceStartedDelegate = null;
        }
    }
/// <summary>
/// ComVisible(false) keeps both delegate types out of COM type exports.
/// </summary>
[ComVisible(false)]
    public delegate void _INetMeetingEvents_ConferenceEndedEventHandler();
    [ComVisible(false)]
    public delegate void _INetMeetingEvents_ConferenceStartedEventHandler();
}

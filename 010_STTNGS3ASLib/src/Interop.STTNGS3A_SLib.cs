/*
 * Declares the managed side of a COM library for a phone device: imported COM interfaces for
 * clock, media, charge-advice and network functions, the enums their calls use, and sink helper
 * classes that receive COM callbacks. Each sink helper implements a notification interface and
 * forwards each incoming callback to a public delegate field, doing nothing when that field is
 * null. Code outside the sinks fills those fields and the cookie field. The imported interfaces
 * derive from IUnknown, so their method order fixes the vtable layout that the native object must
 * match.
 */
namespace STTNGS3A_SLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The GUID is the interface identity that QueryInterface asks for, so it has to match the
    /// native library. With IUnknown layout, declaration order sets the vtable slots, so reordering
    /// or inserting methods would make calls land on the wrong native method.
    /// </summary>
    [ComImport]
    [Guid("03CF6C60-AC67-11D2-B1FE-0060977D86E2")]
    [TypeLibType(TypeLibTypeFlags.FOleAutomation)]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IAOCNotify
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IntervalSet([In] short sSegments);
    }

    /// <summary>
    /// Kept out of COM; it only types the delegate that the sink invokes for IntervalSet.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAOCNotify_IntervalSetEventHandler([In] short sSegments);

    /// <summary>
    /// ClassInterfaceType.None means COM sees only the implemented notification interface, not a
    /// generated class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IAOCNotify_SinkHelper : IAOCNotify
    {
        public IAOCNotify_IntervalSetEventHandler m_IntervalSetDelegate;
        /// <summary>
        /// Starts at 0 in the constructor and is not read anywhere in this class.
        /// </summary>
        public int m_dwCookie;

        internal IAOCNotify_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_IntervalSetDelegate = null;
        }

        /// <summary>
        /// Reads the delegate into a local before the null check, so a handler cleared by another
        /// thread between the check and the call cannot cause a null invocation. With no handler
        /// set, the callback is silently dropped.
        /// </summary>
        public void IntervalSet(short a)
        {
            IAOCNotify_IntervalSetEventHandler handler = this.m_IntervalSetDelegate;
            if (handler != null)
            {
                handler(a);
            }
        }
    }

    /// <summary>
    /// The values are listed out of numeric order, but they cover 0 through 33 with each value used
    /// exactly once. Any int in that range therefore casts to a named member, and a value outside
    /// it does not.
    /// </summary>
    public enum CapabilityOpt
    {
        CAPAB_ALARM = 0x19,
        CAPAB_ALTERNATING_CALL = 15,
        CAPAB_ANALOG_DATA_CALL = 0,
        CAPAB_AOC = 8,
        CAPAB_CALENDAR = 0x1a,
        CAPAB_CALL_SS = 9,
        CAPAB_CB_MSG_ROUTING = 5,
        CAPAB_CIRCUIT_SWITCH_CALL = 3,
        CAPAB_CLOCK = 0x10,
        CAPAB_DIG_AUDIO = 2,
        CAPAB_DTMF_RECEIV = 12,
        CAPAB_DTMF_SEND = 13,
        CAPAB_FAST_DATA = 0x20,
        CAPAB_FDNSIM = 30,
        CAPAB_HALF_RATE_DATA = 0x1f,
        CAPAB_IN_CALL_SS = 14,
        CAPAB_KEYBOARD_EVENT = 0x13,
        CAPAB_KEYBOARD_SIM = 20,
        CAPAB_NETWORK_SEL = 0x15,
        CAPAB_PACK_DATA_CALL = 1,
        CAPAB_PB_UPDATE = 11,
        CAPAB_REG_STATUS_EVENTS = 0x16,
        CAPAB_SCM_SPEED_UPDAT = 0x18,
        CAPAB_SECURITY = 0x17,
        CAPAB_SHOW_INDIGATOR_EVENT = 0x11,
        CAPAB_SHOW_TEXT_EVENT = 0x12,
        CAPAB_SIM = 0x1c,
        CAPAB_SIM_ACCESS = 4,
        CAPAB_SIMLSB = 0x1b,
        CAPAB_SIMMSB = 0x1d,
        CAPAB_SM_ROUTING = 7,
        CAPAB_SM_SENDING = 6,
        CAPAB_SMT_MSG_SERVER = 0x21,
        CAPAB_UI_SETTING = 10
    }

    /// <summary>
    /// Holds one delegate per callback of INetworkNotify. Each callback is forwarded only to its
    /// own field, so setting one handler leaves the others null and their callbacks ignored.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class INetworkNotify_SinkHelper : INetworkNotify
    {
        public INetworkNotify_AvailableNetworksResponceEventHandler m_AvailableNetworksResponceDelegate;
        public int m_dwCookie;
        public INetworkNotify_NetworkSelectResponceEventHandler m_NetworkSelectResponceDelegate;
        public INetworkNotify_RegisterationStatusChangeEventHandler m_RegisterationStatusChangeDelegate;
        public INetworkNotify_SignalStrengthChangesEventHandler m_SignalStrengthChangesDelegate;

        internal INetworkNotify_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_RegisterationStatusChangeDelegate = null;
            this.m_SignalStrengthChangesDelegate = null;
            this.m_NetworkSelectResponceDelegate = null;
            this.m_AvailableNetworksResponceDelegate = null;
        }

        /// <summary>
        /// Passes all five arguments through unchanged, in their original order. It uses the same
        /// local-copy-then-null-check pattern as the other sink methods.
        /// </summary>
        public void AvailableNetworksResponce(int a, NETWORK_REG_STATUS b, bool c, string d, int e)
        {
            INetworkNotify_AvailableNetworksResponceEventHandler handler = this.m_AvailableNetworksResponceDelegate;
            if (handler != null)
            {
                handler(a, b, c, d, e);
            }
        }

        /// <summary>
        /// Has the same parameters as RegisterationStatusChange plus one extra trailing int, which
        /// the handler receives as its seventh argument.
        /// </summary>
        public void NetworkSelectResponce(NETWORK_REG_STATUS a, NETWORK_SELECTION_MODE b, short c, short d, int e, string f, int g)
        {
            INetworkNotify_NetworkSelectResponceEventHandler handler = this.m_NetworkSelectResponceDelegate;
            if (handler != null)
            {
                handler(a, b, c, d, e, f, g);
            }
        }

        public void RegisterationStatusChange(NETWORK_REG_STATUS a, NETWORK_SELECTION_MODE b, short c, short d, int e, string f)
        {
            INetworkNotify_RegisterationStatusChangeEventHandler handler = this.m_RegisterationStatusChangeDelegate;
            if (handler != null)
            {
                handler(a, b, c, d, e, f);
            }
        }

        public void SignalStrengthChanges(int a)
        {
            INetworkNotify_SignalStrengthChangesEventHandler handler = this.m_SignalStrengthChangesDelegate;
            if (handler != null)
            {
                handler(a);
            }
        }
    }

    /// <summary>
    /// Routes battery and device callbacks to two separate delegates. A device event with no
    /// DeviceNotify handler is dropped even if a battery handler is set.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IPhoneInfoNotify_SinkHelper : IPhoneInfoNotify
    {
        public IPhoneInfoNotify_BatteryNotifyEventHandler m_BatteryNotifyDelegate;
        public IPhoneInfoNotify_DeviceNotifyEventHandler m_DeviceNotifyDelegate;
        public int m_dwCookie;

        internal IPhoneInfoNotify_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_BatteryNotifyDelegate = null;
            this.m_DeviceNotifyDelegate = null;
        }

        public void BatteryNotify(int a, bool b)
        {
            IPhoneInfoNotify_BatteryNotifyEventHandler handler = this.m_BatteryNotifyDelegate;
            if (handler != null)
            {
                handler(a, b);
            }
        }

        public void DeviceNotify(DevNotifyOpt a)
        {
            IPhoneInfoNotify_DeviceNotifyEventHandler handler = this.m_DeviceNotifyDelegate;
            if (handler != null)
            {
                handler(a);
            }
        }
    }

    /// <summary>
    /// Only UNKNOWN has an explicit value. ATTACHED, REMOVED and DISCONNECTED take 0, 1 and 2, so
    /// default(DevNotifyOpt) is ATTACHED, not UNKNOWN.
    /// </summary>
    public enum DevNotifyOpt
    {
        UNKNOWN = -1,
        ATTACHED,
        REMOVED,
        DISCONNECTED
    }

    /// <summary>
    /// Zero is VAL_PRESET, so an uninitialised field of this type reads as VAL_PRESET rather than
    /// VAL_OFF.
    /// </summary>
    public enum EnchBoolean
    {
        VAL_PRESET,
        VAL_ON,
        VAL_OFF
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("FA325320-AC57-11D2-B1FE-0060977D86E2")]
    public interface IClock
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetAlarm([In] bool activate, [In] DateTime newVal);

        /// <summary>
        /// Both values come back through out parameters, so the caller's earlier values are not
        /// sent to the native side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetAlarm(out bool activate, out DateTime pVal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        EltenorAdapterError GetLastError();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void Terminate();
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("DC7CEF5F-CBAF-4F4F-88B0-814BBAED0AF5")]
    public interface IMediaPool
    {
        /// <summary>
        /// The Tone interface pointer is marshalled as a COM interface in both directions, for
        /// CreateTone and for SaveTone.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Tone CreateTone();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SaveTone([In, MarshalAs(UnmanagedType.Interface)] Tone pITone);
    }

    [ComImport, Guid("A4EA4800-F561-11D1-A2B2-0060977D8743"), TypeLibType(TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface INetAOC
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TestInterval();

        /// <summary>
        /// All three counters are in/out, so the caller's current values travel to the native side
        /// and are overwritten by what it returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetAOCParameters([In, Out] ref int plCCM, [In, Out] ref int plACM, [In, Out] ref int plACMMax);

        /// <summary>
        /// The three strings in this interface's calls, including the PIN2 text here, cross as
        /// BSTRs; a null string becomes a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetAOCParameters([In] int lACM, [In] int lACMMax, [In, MarshalAs(UnmanagedType.BStr)] string wszPIN2);

        /// <summary>
        /// Currency code, unit price text and price length all come back through the same ref
        /// parameters the caller passes in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetAOCTable([In, Out, MarshalAs(UnmanagedType.BStr)] ref string wszCurCode, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string wszUnitPrize, [In, Out] ref int pbPrizeLen);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetAOCTable([In, MarshalAs(UnmanagedType.BStr)] string wszCurCode, [In, MarshalAs(UnmanagedType.BStr)] string wszUnitPrize, [In] int bPrizeLen, [In, MarshalAs(UnmanagedType.BStr)] string wszPassWord);

        /// <summary>
        /// Gives an EltenorAdapterError instead of a thrown exception, so a caller has to ask for
        /// it after a call to see that call's outcome.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        EltenorAdapterError GetLastError();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void Terminate();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void StartListeningAOCEvents();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void StartListeningNetworkEvents();
    }

    [ComImport, Guid("462F3063-F55D-11D1-A2B2-0060977D8743"), TypeLibType(TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface INetwork
    {
        /// <summary>
        /// Selection mode is passed by ref, so the native side can replace the mode the caller
        /// requested.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void NetworkSelectionStart(int opercode, [ComAliasName("STTNGS3A_SLib.NETWORK_SELECTION_MODE")] ref NETWORK_SELECTION_MODE selmode);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void NetworkSelectionCancel();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void NetworkSearchStart();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void NetworkSearchCancel();

        /// <summary>
        /// Returns its result only through six ref parameters: status, selection mode, cell id,
        /// area code, operator code and operator name as a BSTR. Each argument must be a variable,
        /// not a value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetRegistrationStatus([ComAliasName("STTNGS3A_SLib.NETWORK_REG_STATUS")] ref NETWORK_REG_STATUS state, [ComAliasName("STTNGS3A_SLib.NETWORK_SELECTION_MODE")] ref NETWORK_SELECTION_MODE sel, ref short cellID, ref short lac, ref int opercode, [MarshalAs(UnmanagedType.BStr)] ref string operName);

        [MethodImpl(MethodImplOptions.InternalCall)]
        EltenorAdapterError GetLastError();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void Terminate();

        /// <summary>
        /// These two listening methods also appear, in the same order, at the end of INetAOC, but
        /// the two interfaces have different GUIDs and vtables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void StartListeningAOCEvents();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void StartListeningNetworkEvents();
    }
}

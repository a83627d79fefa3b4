/*
 * Declares the managed bindings for a COM control, and nothing here has a managed body. _DTvc
 * lists the control's calls by dispatch ID: string, byte, list, block, waveform and file
 * transfers, plus locking and device clear. TvcClass is the creatable class that forwards those
 * same calls to the COM object. The enums type their arguments or name related settings. Calls go
 * from managed code through a TvcClass instance or a _DTvc reference into the COM server. Results
 * and ref parameters come back as BSTR strings mapped to string and VARIANTs mapped to object. The
 * ServiceRequest notification comes back through _DTvcEvents_SinkHelper to a stored delegate.
 */
namespace TVCLib {
    
    
    
    /// <summary>
    /// Dispatch-only interface: with InterfaceIsIDispatch, each call is routed by its DispId number
    /// through IDispatch, not by slot position. Reordering the members is harmless, but changing a
    /// DispId breaks the binding to the server. The Guid is the interface identity the COM object
    /// is asked for, and FHidden keeps it out of type browsers.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("DFEB0DA4-D648-11D4-9C5F-EA48B7E9393D")]
    public interface _DTvc {
        
        /// <summary>
        /// Each member is extern-style, with InternalCall and no body, so the runtime makes the
        /// call into the COM object. The DispIds of the members from Lock to WriteFromFile run from
        /// 53 to 68 without gaps, in declaration order; AboutBox alone uses a negative ID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        void Lock();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        void Unlock();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        void DeviceClear();
        
        /// <summary>
        /// cmd crosses as a BSTR, so the managed string is copied into a COM string for the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        void WriteString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string cmd);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string ReadString();

        /// <summary>
        /// Both the argument and the result are marshalled as BSTR, so a single call both sends
        /// text and returns the reply as a new managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string Query([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string cmd);
        
        /// <summary>
        /// C# requires every ref argument to be definitely assigned before the call, so callers
        /// must initialise wfm, xincr, trigPos, vUnits and hUnits. After the call they hold what
        /// the server wrote back. wfm is a VARIANT, so its runtime type is whatever the VARIANT
        /// carried, and callers must check or cast it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        void GetWaveform(TVCLib.CHANNEL chan, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object wfm, ref double xincr, ref int trigPos, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string vUnits, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string hUnits);
        
        /// <summary>
        /// The result is a VARIANT surfaced as object, so the caller casts it. DataType picks the
        /// element kind from IEEEBinaryType, ByteOrder picks from ByteOrderingType, and maxElements
        /// is passed through unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object ReadIEEEBlock(TVCLib.IEEEBinaryType DataType, TVCLib.ByteOrderingType ByteOrder, int maxElements);

        /// <summary>
        /// DataType comes from IEEEASCIIType, which, unlike the binary set, has a BSTR member.
        /// ListSeperator crosses as a BSTR, and the list comes back as a VARIANT typed object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object ReadList(TVCLib.IEEEASCIIType DataType, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ListSeperator);
        
        /// <summary>
        /// length is a plain int handed to the server; the read text returns as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string ReadPartialString(int length);
        
        /// <summary>
        /// Buffer is marshalled as a VARIANT, so a managed array such as byte[] travels as a
        /// SAFEARRAY inside it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        void WriteByteArray([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Buffer);
        
        /// <summary>
        /// maxElements is passed through unchanged; the result is a VARIANT surfaced as object, to
        /// be cast by the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(64)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object ReadByteArray(int maxElements);

        /// <summary>
        /// Takes a status number as int and returns the server's text for it as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string StatusDescriptor(int Status);
        
        /// <summary>
        /// Unlike GetWaveform, this overload needs a TIMEBASE_8K, takes its channel from
        /// CHANNEL_8K, and returns xoffset as a double where GetWaveform returns trigPos as an int.
        /// The same definite-assignment rule applies to all five ref arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        void GetWaveform8K(TVCLib.CHANNEL_8K chan, TVCLib.TIMEBASE_8K timebase, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object wfm, ref double xincr, ref double xoffset, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string vUnits, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string hUnits);
        
        /// <summary>
        /// count is an input; retCnt is a ref, so it must be assigned before the call and holds the
        /// server's value afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        void ReadToFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename, int count, ref int retCnt);
        
        /// <summary>
        /// Same shape as ReadToFile: filename as BSTR, count in, retCnt written back through the
        /// ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        void WriteFromFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename, int count, ref int retCnt);
        
        /// <summary>
        /// Negative dispatch IDs are reserved for standard members, so this one is not part of the
        /// 53 to 68 sequence and must keep its value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        void AboutBox();
    }
    
    /// <summary>
    /// Element kinds for ReadList. Each member has the same number as the IEEEBinaryType member
    /// with the same suffix, so casting between the two enums keeps the meaning, except for
    /// ASCIIType_BSTR, which has no binary counterpart. The values are sparse, so don't renumber
    /// them or loop over a numeric range.
    /// </summary>
    public enum IEEEASCIIType {
        
        ASCIIType_I2 = 2,
        
        ASCIIType_I4 = 3,
        
        ASCIIType_R4 = 4,
        
        ASCIIType_R8 = 5,
        
        ASCIIType_BSTR = 8,
        
        ASCIIType_UI1 = 17,
        
        ASCIIType_I1 = 18,
    }
    
    /// <summary>
    /// Element kinds for ReadIEEEBlock. There is no zero member, so default(IEEEBinaryType) is 0,
    /// which names no declared kind.
    /// </summary>
    public enum IEEEBinaryType {
        
        BinaryType_I2 = 2,
        
        BinaryType_I4 = 3,
        
        BinaryType_R4 = 4,
        
        BinaryType_R8 = 5,
        
        BinaryType_UI1 = 17,
        
        BinaryType_I1 = 18,
    }
    
    /// <summary>
    /// Byte order for ReadIEEEBlock. Normal is 0, so an unset field or default(ByteOrderingType)
    /// means Normal.
    /// </summary>
    public enum ByteOrderingType {
        
        ByteOrderingType_Normal = 0,
        
        ByteOrderingType_Reversed = 1,
    }

    /// <summary>
    /// VI_TRUE is declared first but VI_FALSE is 0, so default(VI_BOOL) is VI_FALSE.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F0F97F8E-9383-11D2-AB42-00805FC73D10")]
    public enum VI_BOOL {
        
        VI_TRUE = 1,
        
        VI_FALSE = 0,
    }
    
    /// <summary>
    /// A three-way state: an unknown state is -1, not 0, so a zero-initialised VI_STATE reads as
    /// VI_STATE_UNASSERTED, not unknown.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F0F97F8E-9383-11D2-AB42-00805FC73D0A")]
    public enum VI_STATE {
        
        VI_STATE_ASSERTED = 1,
        
        VI_STATE_UNASSERTED = 0,
        
        VI_STATE_UNKNOWN = -1,
    }
    
    /// <summary>
    /// Parity choices; 0 is VI_ASRL_PAR_NONE, so the default value means no parity.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F0F97F8E-9383-11D2-AB42-00805FC73D0B")]
    public enum ASRL_PARITY {
        
        VI_ASRL_PAR_NONE = 0,
        
        VI_ASRL_PAR_ODD = 1,
        
        VI_ASRL_PAR_EVEN = 2,
        
        VI_ASRL_PAR_MARK = 3,
        
        VI_ASRL_PAR_SPACE = 4,
    }
    
    /// <summary>
    /// The members are 10, 15 and 20 rather than small counts, so casting a literal 1 or 2 to this
    /// type gives a value that is no declared member. Pass the named members.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F0F97F8E-9383-11D2-AB42-00805FC73D0F")]
    public enum ASRL_STOP_BIT {
        
        VI_ASRL_STOP_ONE = 10,
        
        VI_ASRL_STOP_ONE5 = 15,
        
        VI_ASRL_STOP_TWO = 20,
    }
    
    /// <summary>
    /// The values 0, 1, 2 and 4 are powers of two, but there is no Flags attribute. OR-ing two
    /// members, such as RTS_CTS | DTR_DSR = 6, gives an undeclared value whose ToString prints the
    /// number 6.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F0F97F8E-9383-11D2-AB42-00805FC73D0D")]
    public enum ASRL_FLOW {
        
        VI_ASRL_FLOW_NONE = 0,
        
        VI_ASRL_FLOW_XON_XOFF = 1,
        
        VI_ASRL_FLOW_RTS_CTS = 2,
        
        VI_ASRL_FLOW_DTR_DSR = 4,
    }
    
    /// <summary>
    /// The values 0 to 3 are distinct choices, not bits; 0 is VI_ASRL_END_NONE, so the default
    /// means none.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F0F97F8E-9383-11D2-AB42-00805FC73D0C")]
    public enum ASRL_END {
        
        VI_ASRL_END_NONE = 0,
        
        VI_ASRL_END_LAST_BIT = 1,
        
        VI_ASRL_END_TERMCHAR = 2,
        
        VI_ASRL_END_BREAK = 3,
    }
    
    [System.Runtime.InteropServices.GuidAttribute("F0F97F8E-9383-11D2-AB42-00805FC73D05")]
    public enum ATTRIBUTE_TYPE {
        
        /// <summary>
        /// This member is numerically larger than VI_ATTR_ASRL_BAUD below it, which shows that the
        /// order is by name, not by value.
        /// </summary>
        VI_ATTR_ASRL_AVAIL_NUM = 1073676460,
        
        VI_ATTR_ASRL_BAUD = 1073676321,
        
        VI_ATTR_ASRL_CTS_STATE = 1073676462,
        
        VI_ATTR_ASRL_DATA_BITS = 1073676322,
        
        VI_ATTR_ASRL_DCD_STATE = 1073676463,
        
        VI_ATTR_ASRL_DSR_STATE = 1073676465,
        
        VI_ATTR_ASRL_DTR_STATE = 1073676466,
        
        VI_ATTR_ASRL_END_IN = 1073676467,
        
        VI_ATTR_ASRL_END_OUT = 1073676468,
        
        VI_ATTR_ASRL_FLOW_CNTRL = 1073676325,
        
        VI_ATTR_ASRL_PARITY = 1073676323,
        
        VI_ATTR_ASRL_REPLACE_CHAR = 1073676478,
        
        VI_ATTR_ASRL_RI_STATE = 1073676479,
        
        VI_ATTR_ASRL_RTS_STATE = 1073676480,
        
        VI_ATTR_ASRL_STOP_BITS = 1073676324,
        
        VI_ATTR_ASRL_XOFF_CHAR = 1073676482,
        
        VI_ATTR_ASRL_XON_CHAR = 1073676481,
        
        VI_ATTR_BUFFER = 1073692711,
        
        VI_ATTR_CMDR_LA = 1073676395,
        
        VI_ATTR_DEST_ACCESS_PRIV = 1073676345,
        
        VI_ATTR_DEST_BYTE_ORDER = 1073676346,
        
        VI_ATTR_DEST_INCREMENT = 1073676353,
        
        VI_ATTR_DEV_STATUS_BYTE = 1073676681,
        
        VI_ATTR_DMA_ALLOW_EN = 1073676318,
        
        VI_ATTR_EVENT_TYPE = 1073692688,
        
        VI_ATTR_FDC_CHNL = 1073676301,
        
        VI_ATTR_FDC_GEN_SIGNAL_EN = 1073676305,
        
        VI_ATTR_FDC_MODE = 1073676303,
        
        VI_ATTR_FDC_USE_PAIR = 1073676307,
        
        VI_ATTR_FILE_APPEND_EN = 1073676690,
        
        VI_ATTR_GPIB_ADDR_STATE = 1073676380,
        
        VI_ATTR_GPIB_ATN_STATE = 1073676375,
        
        VI_ATTR_GPIB_CIC_STATE = 1073676382,
        
        VI_ATTR_GPIB_HS488_CBL_LEN = 1073676393,
        
        VI_ATTR_GPIB_NDAC_STATE = 1073676386,
        
        VI_ATTR_GPIB_PRIMARY_ADDR = 1073676658,
        
        VI_ATTR_GPIB_READDR_EN = 1073676315,
        
        VI_ATTR_GPIB_REN_STATE = 1073676673,
        
        VI_ATTR_GPIB_SECONDARY_ADDR = 1073676659,
        
        VI_ATTR_GPIB_SRQ_STATE = 1073676391,
        
        VI_ATTR_GPIB_SYS_CNTRL_STATE = 1073676392,
        
        VI_ATTR_GPIB_UNADDR_EN = 1073676676,
        
        VI_ATTR_IMMEDIATE_SERV = 1073676544,
        
        /// <summary>
        /// The first negative member. Keep the value exactly as written, since its bit pattern is
        /// what identifies it.
        /// </summary>
        VI_ATTR_INTF_INST_NAME = -1073807127,
        
        VI_ATTR_INTF_NUM = 1073676662,
        
        VI_ATTR_INTF_PARENT_NUM = 1073676545,
        
        VI_ATTR_INTF_TYPE = 1073676657,
        
        VI_ATTR_INTR_STATUS_ID = 1073692707,
        
        VI_ATTR_IO_PROT = 1073676316,
        
        VI_ATTR_JOB_ID = 1073692678,
        
        VI_ATTR_MAINFRAME_LA = 1073676400,
        
        VI_ATTR_MANF_ID = 1073676505,
        
        VI_ATTR_MANF_NAME = -1073807246,
        
        VI_ATTR_MAX_QUEUE_LENGTH = 1073676293,
        
        VI_ATTR_MEM_BASE = 1073676461,
        
        VI_ATTR_MEM_SIZE = 1073676509,
        
        VI_ATTR_MEM_SPACE = 1073676510,
        
        VI_ATTR_MODEL_CODE = 1073676511,
        
        VI_ATTR_MODEL_NAME = -1073807241,
        
        VI_ATTR_OPER_NAME = -1073790910,
        
        VI_ATTR_RD_BUF_OPER_MODE = 1073676330,
        
        VI_ATTR_RECV_INTR_LEVEL = 1073692737,
        
        VI_ATTR_RECV_TCPIP_ADDR = -1073790568,
        
        VI_ATTR_RECV_TRIG_ID = 1073692690,
        
        VI_ATTR_RET_COUNT = 1073692710,
        
        VI_ATTR_RM_SESSION = 1073676484,
        
        VI_ATTR_RSRC_CLASS = -1073807359,
        
        VI_ATTR_RSRC_IMPL_VERSION = 1073676291,
        
        VI_ATTR_RSRC_LOCK_STATE = 1073676292,
        
        VI_ATTR_RSRC_MANF_ID = 1073676661,
        
        VI_ATTR_RSRC_MANF_NAME = -1073806988,
        
        VI_ATTR_RSRC_NAME = -1073807358,
        
        VI_ATTR_RSRC_SPEC_VERSION = 1073676656,
        
        VI_ATTR_SEND_END_EN = 1073676310,
        
        VI_ATTR_SIGP_STATUS_ID = 1073692689,
        
        VI_ATTR_SLOT = 1073676520,
        
        VI_ATTR_SRC_ACCESS_PRIV = 1073676348,
        
        VI_ATTR_SRC_BYTE_ORDER = 1073676349,
        
        VI_ATTR_SRC_INCREMENT = 1073676352,
        
        VI_ATTR_STATUS = 1073692709,
        
        VI_ATTR_SUPPRESS_END_EN = 1073676342,
        
        VI_ATTR_TCPIP_ADDR = -1073806955,
        
        VI_ATTR_TCPIP_DEVICE_NAME = -1073806951,
        
        VI_ATTR_TCPIP_HOSTNAME = -1073806954,
        
        VI_ATTR_TCPIP_KEEPALIVE = 1073676699,
        
        VI_ATTR_TCPIP_NODELAY = 1073676698,
        
        VI_ATTR_TCPIP_PORT = 1073676695,
        
        VI_ATTR_TERMCHAR = 1073676312,
        
        VI_ATTR_TERMCHAR_EN = 1073676344,
        
        VI_ATTR_TMO_VALUE = 1073676314,
        
        VI_ATTR_TRIG_ID = 1073676663,
        
        VI_ATTR_USER_DATA = 1073676295,
        
        VI_ATTR_VXI_DEV_CLASS = 1073676396,
        
        VI_ATTR_VXI_LA = 1073676501,
        
        VI_ATTR_VXI_TRIG_STATUS = 1073676429,
        
        VI_ATTR_VXI_TRIG_SUPPORT = 1073676692,
        
        VI_ATTR_VXI_VME_INTR_STATUS = 1073676427,
        
        VI_ATTR_VXI_VME_SYSFAIL_STATE = 1073676436,
        
        VI_ATTR_WIN_ACCESS = 1073676483,
        
        VI_ATTR_WIN_ACCESS_PRIV = 1073676357,
        
        VI_ATTR_WIN_BASE_ADDR = 1073676440,
        
        VI_ATTR_WIN_BYTE_ORDER = 1073676359,
        
        VI_ATTR_WIN_SIZE = 1073676442,
        
        VI_ATTR_WR_BUF_OPER_MODE = 1073676333,
    }
    
    /// <summary>
    /// Channel choices for GetWaveform, CH1 to CH4 at 1 to 4 and MATH1 to MATH4 at 5 to 8. There is
    /// no zero member, so default(CHANNEL) names no channel.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F0F97F8E-9383-11D2-AB42-00805FC73D08")]
    public enum CHANNEL {
        
        CH1 = 1,
        
        CH2 = 2,
        
        CH3 = 3,
        
        CH4 = 4,
        
        MATH1 = 5,
        
        MATH2 = 6,
        
        MATH3 = 7,
        
        MATH4 = 8,
    }
    
    /// <summary>
    /// Channel choices for GetWaveform8K, numbered differently from CHANNEL. Casting across the two
    /// types changes the meaning: (CHANNEL_8K)CHANNEL.MATH1 is 5, which is CH5_8K, not MATH1_8K.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F0F97F8E-9383-11D2-AB42-00805FC78000")]
    public enum CHANNEL_8K {
        

        CH1_8K = 1,
        
        CH2_8K = 2,
        
        CH3_8K = 3,
        
        CH4_8K = 4,
        
        CH5_8K = 5,
        
        CH6_8K = 6,
        
        CH7_8K = 7,
        
        CH8_8K = 8,
        
        /// <summary>
        /// Each MATHn_8K member is n + 8: MATH1_8K is 9 and MATH8_8K is 16, right after CH8_8K at
        /// 8.
        /// </summary>
        MATH1_8K = 9,
        
        MATH2_8K = 10,
        
        MATH3_8K = 11,
        
        MATH4_8K = 12,
        
        MATH5_8K = 13,
        
        MATH6_8K = 14,
        
        MATH7_8K = 15,
        
        MATH8_8K = 16,
    }
    
    /// <summary>
    /// Timebase choices for GetWaveform8K, running from 1 to 3 with no zero member, so an unset
    /// value names no timebase.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F0F97F8E-9383-11D2-AB42-00805FC78001")]
    public enum TIMEBASE_8K {
        
        MAIN = 1,
        
        MAG1 = 2,
        
        MAG2 = 3,
    }

    /// <summary>
    /// Receives the ServiceRequest callback through _DTvcEvents and forwards it to a managed
    /// delegate. ClassInterfaceType.None means no class interface is exposed to COM, so callers see
    /// only the interfaces the class implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DTvcEvents_SinkHelper : _DTvcEvents {
        
        /// <summary>
        /// Set to 0 by the constructor; being public, it can be written from outside the class.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Public, so code outside the class can attach or replace the handler after construction.
        /// </summary>
        public _DTvcEvents_ServiceRequestEventHandler m_ServiceRequestDelegate;
        
        /// <summary>
        /// The null check means that if no delegate is attached, the callback is dropped silently
        /// and no exception is raised.
        /// </summary>
        public void ServiceRequest(){
            if ((m_ServiceRequestDelegate != null)) {
                m_ServiceRequestDelegate();
            }
        }
        
        /// <summary>
        /// Internal, so only code inside this assembly can create a helper. Both fields start
        /// empty: cookie 0 and no delegate.
        /// </summary>
        internal _DTvcEvents_SinkHelper() {
            m_dwCookie = 0;
            m_ServiceRequestDelegate = null;
        }
    }
    
    /// <summary>
    /// Creatable COM class: because of ComImport, `new TvcClass()` asks COM to create the object
    /// with this Guid as its class ID, and the members below forward into it. ComSourceInterfaces
    /// takes a string of interface names separated by null characters and ending with two nulls;
    /// here it names only _DTvcEvents as the event source.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("TVCLib._DTvcEvents\0\0")]
    [System.Runtime.InteropServices.GuidAttribute("DFEB0DA6-D648-11D4-9C5F-EA48B7E9393D")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    public class TvcClass : _DTvc, Tvc, _DTvcEvents_Event {
        
        /// <summary>
        /// Each member repeats the DispId and marshalling of the matching _DTvc member. If the
        /// class and interface disagree, calls behave differently depending on whether they go
        /// through a TvcClass reference or a _DTvc reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        public virtual extern void Lock();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        public virtual extern void Unlock();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        public virtual extern void DeviceClear();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        public virtual extern void WriteString([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string cmd);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        public virtual extern string ReadString();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        public virtual extern string Query([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string cmd);
        
        /// <summary>
        /// Same signature and DispId 59 as _DTvc.GetWaveform: every ref argument must be assigned
        /// before the call, and wfm comes back as a VARIANT typed object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        public virtual extern void GetWaveform(TVCLib.CHANNEL chan, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object wfm, ref double xincr, ref int trigPos, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string vUnits, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string hUnits);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        public virtual extern object ReadIEEEBlock(TVCLib.IEEEBinaryType DataType, TVCLib.ByteOrderingType ByteOrder, int maxElements);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        public virtual extern object ReadList(TVCLib.IEEEASCIIType DataType, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ListSeperator);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        public virtual extern string ReadPartialString(int length);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        public virtual extern void WriteByteArray([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Buffer);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(64)]
        public virtual extern object ReadByteArray(int maxElements);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        public virtual extern string StatusDescriptor(int Status);
        
        /// <summary>
        /// Matches _DTvc.GetWaveform8K at DispId 66, taking CHANNEL_8K and TIMEBASE_8K, not the
        /// CHANNEL values used by GetWaveform.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        public virtual extern void GetWaveform8K(TVCLib.CHANNEL_8K chan, TVCLib.TIMEBASE_8K timebase, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object wfm, ref double xincr, ref double xoffset, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string vUnits, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string hUnits);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        public virtual extern void ReadToFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename, int count, ref int retCnt);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        public virtual extern void WriteFromFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename, int count, ref int retCnt);
        
        /// <summary>
        /// Keeps the reserved negative DispId of the interface member, so both references reach the
        /// same standard entry.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// Declared extern with no managed add or remove body, so attaching a handler is passed to
        /// the runtime's COM event support and does not touch any field in this class.
        /// </summary>
        public virtual extern event _DTvcEvents_ServiceRequestEventHandler ServiceRequest;
    }
}

/*
 * Lets .NET code call a COM video-control type library. It declares a creatable class wrapper, a
 * dispatch-only event interface, and the enums and structs those calls pass. Nothing here runs on
 * its own: the runtime's COM marshaler reads the attributes, so GUIDs, DispIds, field order, field
 * types and Pack values decide how each call and struct maps onto native memory. Changing any of
 * them breaks the match with the native side. Each event method has a delegate with the same
 * parameter list, including the ref parameters through which a handler passes values back. Several
 * enums repeat the same values under two type names, and as distinct CLR types they need an
 * explicit cast to stand in for each other.
 */
namespace MSVidCtlLib
{

	/// <summary>
	/// Class MSVidXDSClass.
	/// </summary>
	[global::System.Runtime.InteropServices.ComImport()]
	[global::System.Reflection.DefaultMemberAttribute("Name")]
	[global::System.Runtime.InteropServices.TypeLibType(((short)(2)))]
	[global::System.Runtime.InteropServices.ClassInterface(((short)(0)))]
	[global::System.Runtime.InteropServices.Guid("0149EEDF-D08F-4142-8D73-D23903D21E90")]
	public class MSVidXDSClass : global::MSVidCtlLib.IMSVidXDS, global::MSVidCtlLib.MSVidXDS
	{
		/// <summary>
		/// The class is ComImport with ClassInterface set to None, so this extern method has no
		/// managed body. InternalCall makes the runtime forward the call to the COM object created
		/// from the class GUID, which is identified here by DispId 144. Device crosses as a COM
		/// interface pointer, so whatever is passed must be usable as that COM interface.
		/// </summary>
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(144)]
		public virtual extern bool IsEqualDevice([global::System.Runtime.InteropServices.In(), global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::MSVidCtlLib.MSVidDevice Device);
	}

	/// <summary>
	/// Enum ModulationType
	/// </summary>
	public enum ModulationType
	{

		/// <summary>
		/// Enum BDA_MOD_NOT_SET for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_NOT_SET = -1,

		/// <summary>
		/// Enum BDA_MOD_NOT_DEFINED for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_NOT_DEFINED = 0,

		/// <summary>
		/// Enum BDA_MOD_16QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_16QAM = 1,

		/// <summary>
		/// Enum BDA_MOD_32QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_32QAM = 2,

		/// <summary>
		/// Enum BDA_MOD_64QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_64QAM = 3,

		/// <summary>
		/// Enum BDA_MOD_80QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_80QAM = 4,

		/// <summary>
		/// Enum BDA_MOD_96QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_96QAM = 5,

		/// <summary>
		/// Enum BDA_MOD_112QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_112QAM = 6,

		/// <summary>
		/// Enum BDA_MOD_128QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_128QAM = 7,

		/// <summary>
		/// Enum BDA_MOD_160QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_160QAM = 8,

		/// <summary>
		/// Enum BDA_MOD_192QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_192QAM = 9,

		/// <summary>
		/// Enum BDA_MOD_224QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_224QAM = 10,

		/// <summary>
		/// Enum BDA_MOD_256QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_256QAM = 11,

		/// <summary>
		/// Enum BDA_MOD_320QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_320QAM = 12,

		/// <summary>
		/// Enum BDA_MOD_384QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_384QAM = 13,

		/// <summary>
		/// Enum BDA_MOD_448QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_448QAM = 14,

		/// <summary>
		/// Enum BDA_MOD_512QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_512QAM = 15,

		/// <summary>
		/// Enum BDA_MOD_640QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_640QAM = 16,

		/// <summary>
		/// Enum BDA_MOD_768QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_768QAM = 17,

		/// <summary>
		/// Enum BDA_MOD_896QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_896QAM = 18,

		/// <summary>
		/// Enum BDA_MOD_1024QAM for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_1024QAM = 19,

		/// <summary>
		/// Enum BDA_MOD_QPSK for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_QPSK = 20,

		/// <summary>
		/// Enum BDA_MOD_BPSK for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_BPSK = 21,

		/// <summary>
		/// Enum BDA_MOD_OQPSK for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_OQPSK = 22,

		/// <summary>
		/// Enum BDA_MOD_8VSB for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_8VSB = 23,

		/// <summary>
		/// Enum BDA_MOD_16VSB for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_16VSB = 24,

		/// <summary>
		/// Enum BDA_MOD_ANALOG_AMPLITUDE for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_ANALOG_AMPLITUDE = 25,

		/// <summary>
		/// Enum BDA_MOD_ANALOG_FREQUENCY for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_ANALOG_FREQUENCY = 26,

		/// <summary>
		/// Enum BDA_MOD_MAX for MSVidCtlLib.ModulationType.
		/// </summary>
		BDA_MOD_MAX = 27,
	}
	/// <summary>
	/// Holds the same names and values as __MIDL___MIDL_itf_msvidctl_0686_0003 further down.
	/// Because they are separate enum types, a value of one needs a cast such as
	/// (PositionModeList)x to be used as the other. The default value 0 is FrameMode.
	/// </summary>
	public enum PositionModeList
	{
		FrameMode = 0,
		TenthsSecondsMode = 1,
	}
	/// <summary>
	/// Repeats __MIDL___MIDL_itf_msvidctl_0686_0004 member for member. Converting between the two
	/// needs an explicit cast, and default(RecordingType) is CONTENT.
	/// </summary>
	public enum RecordingType
	{
		CONTENT = 0,
		REFERENCE = 1,
	}
	/// <summary>
	/// Matches __MIDL___MIDL_itf_msvidctl_0928_0001 value for value. A zero-initialised field of
	/// this type reads as sslFullSize.
	/// </summary>
	public enum SourceSizeList
	{
		sslFullSize = 0,
		sslClipByOverScan = 1,
		sslClipByClipRect = 2,
	}

	/// <summary>
	/// Interface _IMSVidCtlEvents 
	/// </summary>
	[global::System.Runtime.InteropServices.ComImport()]
	[global::System.Runtime.InteropServices.Guid("B0EDF164-910A-11D2-B632-00C04F79498E")]
	[global::System.Runtime.InteropServices.InterfaceType(((short)(2)))]
	[global::System.Runtime.InteropServices.TypeLibType(((short)(4096)))]
	public  interface _IMSVidCtlEvents
	{
		/// <summary>
		/// InterfaceType 2 makes this a dispatch-only interface, so the source fires each event by
		/// DispId, not by method name. Renaming a sink method keeps it wired, but changing a DispId
		/// disconnects it. The values -600 through -608 on this method and the eight after it are
		/// the OLE stock event identifiers.
		/// </summary>
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(-600)]
		void Click();
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(-601)]
		void DblClick();
		/// <summary>
		/// KeyCode is passed by ref, so a sink can overwrite it and the changed value travels back
		/// to the firing control. Shift goes in by value only. KeyPress and KeyUp follow the same
		/// pattern.
		/// </summary>
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(-602)]
		void KeyDown(ref short KeyCode, short Shift);
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(-603)]
		void KeyPress(ref short KeyAscii);
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(-604)]
		void KeyUp(ref short KeyCode, short Shift);
		/// <summary>
		/// ComAliasName only records the type-library alias that marks x and y as pixel positions.
		/// On the wire they are plain ints, with Button and Shift as shorts. MouseMove and MouseUp
		/// share this exact shape.
		/// </summary>
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(-605)]
		void MouseDown(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(-606)]
		void MouseMove(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(-607)]
		void MouseUp(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
		/// <summary>
		/// Description and CancelDisplay are ref parameters, so a handler may replace the text or
		/// change the flag and both flow back to the caller. The strings marshal as BSTRs.
		/// CancelDisplay is an sbyte, so it occupies one signed byte.
		/// </summary>
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(-608)]
		void Error(short Number, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Description, int Scode, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Source, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string HelpFile, int HelpContext, ref sbyte CancelDisplay);
		/// <summary>
		/// DispId 21 is specific to this library rather than a stock event. Both arguments share
		/// the MSVidCtlStateList type, and the alias keeps the type-library name for it.
		/// </summary>
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[global::System.Runtime.InteropServices.DispId(21)]
		void StateChange([global::System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.MSVidCtlStateList")] global::MSVidCtlLib.MSVidCtlStateList PrevState, [global::System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.MSVidCtlStateList")] global::MSVidCtlLib.MSVidCtlStateList CurrState);
	}

	/// <summary>
	/// Delegate MSVidCtlLib._IMSVidCtlEvents.Click
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public  delegate void _IMSVidCtlEvents_ClickEventHandler();

	/// <summary>
	/// Delegate MSVidCtlLib._IMSVidCtlEvents.DblClick
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public  delegate void _IMSVidCtlEvents_DblClickEventHandler();

	/// <summary>
	/// Delegate MSVidCtlLib._IMSVidCtlEvents.Error
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public  delegate void _IMSVidCtlEvents_ErrorEventHandler(short Number, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Description, int Scode, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Source, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string HelpFile, int HelpContext, ref sbyte CancelDisplay);

	/// <summary>
	/// Delegate MSVidCtlLib._IMSVidCtlEvents.KeyDown
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public  delegate void _IMSVidCtlEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

	/// <summary>
	/// Delegate MSVidCtlLib._IMSVidCtlEvents.KeyPress
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public  delegate void _IMSVidCtlEvents_KeyPressEventHandler(ref short KeyAscii);

	/// <summary>
	/// Delegate MSVidCtlLib._IMSVidCtlEvents.KeyUp
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public  delegate void _IMSVidCtlEvents_KeyUpEventHandler(ref short KeyCode, short Shift);

	/// <summary>
	/// Delegate MSVidCtlLib._IMSVidCtlEvents.MouseDown
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public  delegate void _IMSVidCtlEvents_MouseDownEventHandler(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

	/// <summary>
	/// Delegate MSVidCtlLib._IMSVidCtlEvents.MouseMove
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public  delegate void _IMSVidCtlEvents_MouseMoveEventHandler(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

	/// <summary>
	/// Delegate MSVidCtlLib._IMSVidCtlEvents.MouseUp
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public  delegate void _IMSVidCtlEvents_MouseUpEventHandler(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

	/// <summary>
	/// Delegate MSVidCtlLib._IMSVidCtlEvents.StateChange
	/// </summary>
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public  delegate void _IMSVidCtlEvents_StateChangeEventHandler([global::System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.MSVidCtlStateList")] global::MSVidCtlLib.MSVidCtlStateList PrevState, [global::System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.MSVidCtlStateList")] global::MSVidCtlLib.MSVidCtlStateList CurrState);
	/// <summary>
	/// Sequential layout with Pack 4 fixes where each field sits. Reordering fields or changing a
	/// type shifts every later offset. ComConversionLoss records that the type-library type could
	/// not be fully expressed, which is why pbFormat stays a raw IntPtr.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
	public struct _AMMediaType
	{
		/// <summary>
		/// majortype, subtype and formattype are each a 16-byte Guid stored inline in the struct.
		/// </summary>
		public global::System.Guid majortype;
		public global::System.Guid subtype;
		public int bFixedSizeSamples;
		public int bTemporalCompression;
		public uint lSampleSize;
		public global::System.Guid formattype;

		/// <summary>
		/// punk crosses as an IUnknown pointer, and a managed null becomes a null pointer. Because
		/// the struct holds an object reference, it is not blittable and is always copied by the
		/// marshaler.
		/// </summary>
		[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.IUnknown)]
		public object punk;
		public uint cbFormat;

		/// <summary>
		/// The marshaler copies only this address, never the bytes behind it. cbFormat is a
		/// separate uint that nothing in the struct ties to the pointer, so reading the block is
		/// done by hand, for example with Marshal.Copy. The count given to that call decides how
		/// many bytes are read.
		/// </summary>
		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		public global::System.IntPtr pbFormat;
	}
	/// <summary>
	/// User, Domain and Password are raw pointers, each followed by its own uint length field. The
	/// struct holds no text itself. Whatever the pointers address lives outside the garbage
	/// collector's view, so its lifetime is up to the code that fills them.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
	public struct _COAUTHIDENTITY
	{

		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		public global::System.IntPtr User;
		public uint UserLength;

		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		public global::System.IntPtr Domain;
		public uint DomainLength;

		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		public global::System.IntPtr Password;
		public uint PasswordLength;
		public uint Flags;
	}
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
	public struct _COAUTHINFO
	{
		public uint dwAuthnSvc;
		public uint dwAuthzSvc;

		/// <summary>
		/// LPWStr makes the marshaler produce a native UTF-16 copy of the string when the struct
		/// goes to native code. A null string becomes a null pointer.
		/// </summary>
		[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.LPWStr)]
		public string pwszServerPrincName;
		public uint dwAuthnLevel;
		public uint dwImpersonationLevel;

		/// <summary>
		/// A plain IntPtr, so no layout or lifetime is implied for the data it addresses. The
		/// caller sets it up and keeps it valid for as long as native code may read it.
		/// </summary>
		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		public global::System.IntPtr pAuthIdentityData;
		public uint dwCapabilities;
	}
	/// <summary>
	/// Sequential layout means dwReserved1 and dwReserved2 still take space before and after the
	/// other fields. Removing them would move pwszName and pAuthInfo to the wrong offsets.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
	public struct _COSERVERINFO
	{
		public uint dwReserved1;

		[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.LPWStr)]
		public string pwszName;

		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		public global::System.IntPtr pAuthInfo;
		public uint dwReserved2;
	}
	/// <summary>
	/// The two 32-bit halves form one 64-bit value as ((ulong)dwHighDateTime &lt;&lt; 32) |
	/// dwLowDateTime. For example, high 1 and low 2 give 4294967298.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	public struct _FILETIME
	{
		public uint dwLowDateTime;
		public uint dwHighDateTime;
	}
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	public struct _FilterInfo
	{

		/// <summary>
		/// ByValArray with SizeConst 128 embeds 128 16-bit units, 256 bytes, inside the struct.
		/// ushort is used instead of char because, under the default Ansi char set, a char array
		/// would be converted to one-byte characters. An array shorter than 128 elements fails to
		/// marshal.
		/// </summary>
		[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst = 128)]
		public ushort[] achName;

		/// <summary>
		/// pGraph is marshaled as a COM interface pointer rather than a raw address, so the runtime
		/// manages the reference for the managed side.
		/// </summary>
		[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
		public global::MSVidCtlLib.IFilterGraph pGraph;
	}
	/// <summary>
	/// default(_FilterState) and any zero-initialised field read as State_Stopped.
	/// </summary>
	public enum _FilterState
	{
		State_Stopped = 0,
		State_Paused = 1,
		State_Running = 2,
	}
	/// <summary>
	/// Pack 8 lets the single 64-bit field keep 8-byte alignment when this struct is nested in
	/// another. Under Pack 4 it would align on 4 bytes and offsets would differ.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
	public struct _LARGE_INTEGER
	{
		public long QuadPart;
	}
	/// <summary>
	/// Four 4-byte floats give 16 bytes in Left, Top, right, bottom order. tagRECT has the same
	/// size and order but uses ints, so reinterpreting one as the other misreads the bits.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	public struct _NORMALIZEDRECT
	{
		public float Left;
		public float Top;
		public float right;
		public float bottom;
	}
	public enum _PinDirection
	{
		PINDIR_INPUT = 0,
		PINDIR_OUTPUT = 1,
	}
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	public struct _PinInfo
	{

		[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
		public global::MSVidCtlLib.IBaseFilter pFilter;
		/// <summary>
		/// The enum field marshals as a 4-byte int placed between the interface pointer and the
		/// 128-unit name buffer. The name buffer follows the same fixed-length rule as in
		/// _FilterInfo.
		/// </summary>
		public global::MSVidCtlLib._PinDirection dir;

		[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst = 128)]
		public ushort[] achName;
	}
	/// <summary>
	/// fContext is followed by a 4-byte union, so with Pack 4 the struct is 8 bytes.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	public struct _RemotableHandle
	{
		public int fContext;
		public global::MSVidCtlLib.__MIDL_IWinTypes_0009 u;
	}
	/// <summary>
	/// This is the unsigned twin of _LARGE_INTEGER, with the same Pack 8 alignment reason.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
	public struct _ULARGE_INTEGER
	{
		public ulong QuadPart;
	}
	/// <summary>
	/// rSrc is a tagRECT with int fields and rDest a _NORMALIZEDRECT with float fields. The two
	/// rectangles use different number types and cannot be assigned to each other. Both are
	/// embedded by value, so their 16 bytes each sit inline.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
	public struct _VMRALPHABITMAP
	{
		public uint dwFlags;

		/// <summary>
		/// hdc is carried as a raw handle value, and ComAliasName keeps the type-library name
		/// wireHDC for it. The marshaler does not open, close or check the handle.
		/// </summary>
		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		[global::System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.wireHDC")]
		public global::System.IntPtr hdc;

		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		public global::System.IntPtr pDDS;
		public global::MSVidCtlLib.tagRECT rSrc;
		public global::MSVidCtlLib._NORMALIZEDRECT rDest;
		public float fAlpha;
		public uint clrSrcKey;
	}
	/// <summary>
	/// pddsVideoSurface is a raw address. ddClrKey and rNormal are value types embedded inline, so
	/// their sizes add directly to this struct's layout.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
	public struct _VMRVIDEOSTREAMINFO
	{

		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		public global::System.IntPtr pddsVideoSurface;
		public uint dwWidth;
		public uint dwHeight;
		public uint dwStrmID;
		public float fAlpha;

		[global::System.Runtime.InteropServices.ComAliasNameAttribute("MSVidCtlLib.DDCOLORKEY")]
		public global::MSVidCtlLib.DDCOLORKEY ddClrKey;
		public global::MSVidCtlLib._NORMALIZEDRECT rNormal;
	}
	/// <summary>
	/// Explicit layout puts hInproc and hRemote at offset 0, so both names view the same 4 bytes
	/// and writing one changes what the other reads. With Pack 4 the whole struct is 4 bytes.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Explicit, Pack = 4)]
	public struct __MIDL_IWinTypes_0009
	{

		[global::System.Runtime.InteropServices.FieldOffsetAttribute(0)]
		public int hInproc;

		[global::System.Runtime.InteropServices.FieldOffsetAttribute(0)]
		public int hRemote;
	}
	/// <summary>
	/// STATE_UNBUILT is -1, so a zero-initialised value reads as STATE_STOP, not STATE_UNBUILT.
	/// </summary>
	public enum __MIDL___MIDL_itf_msvidctl_0000_0003
	{
		STATE_UNBUILT = -1,
		STATE_STOP = 0,
		STATE_PAUSE = 1,
		STATE_PLAY = 2,
	}
	public enum __MIDL___MIDL_itf_msvidctl_0686_0003
	{
		FrameMode = 0,
		TenthsSecondsMode = 1,
	}
	public enum __MIDL___MIDL_itf_msvidctl_0686_0004
	{
		CONTENT = 0,
		REFERENCE = 1,
	}
	/// <summary>
	/// Members run 0 through 5 with no gaps, and 0, the default, is None.
	/// </summary>
	public enum __MIDL___MIDL_itf_msvidctl_0686_0005
	{
		None = 0,
		Caption1 = 1,
		Caption2 = 2,
		Text1 = 3,
		Text2 = 4,
		XDS = 5,
	}
	/// <summary>
	/// Two uints in order make this an 8-byte struct with no padding.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	public struct __MIDL___MIDL_itf_msvidctl_0823_0001
	{
		public uint dw1;
		public uint dw2;
	}
	/// <summary>
	/// Numbering starts at 2, so default(…) and the values 0 and 1 are not named members.
	/// Enum.IsDefined returns false for them, though they can still be stored.
	/// </summary>
	public enum __MIDL___MIDL_itf_msvidctl_0915_0001
	{
		dvdMenu_Title = 2,
		dvdMenu_Root = 3,
		dvdMenu_Subpicture = 4,
		dvdMenu_Audio = 5,
		dvdMenu_Angle = 6,
		dvdMenu_Chapter = 7,
	}
	public enum __MIDL___MIDL_itf_msvidctl_0928_0001
	{
		sslFullSize = 0,
		sslClipByOverScan = 1,
		sslClipByClipRect = 2,
	}
	/// <summary>
	/// Uses the Win32 RECT field order. Width is right - Left and height is bottom - Top: Left 10,
	/// right 110 gives a width of 100.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	public struct tagRECT
	{
		public int Left;
		public int Top;
		public int right;
		public int bottom;
	}
	/// <summary>
	/// Two ints, 8 bytes, with cx before cy.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	public struct tagSIZE
	{
		public int cx;
		public int cy;
	}
	/// <summary>
	/// szAspectRatio and szNativeSize are tagSIZE values embedded inline at 8 bytes each. lpHdr and
	/// lpPixFmt are raw addresses the marshaler does not follow. Nothing in the struct checks that
	/// dwMinBuffers stays at or below dwMaxBuffers.
	/// </summary>
	[global::System.Runtime.InteropServices.StructLayoutAttribute(global::System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
	[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
	public struct tagVMRALLOCATIONINFO
	{
		public uint dwFlags;

		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		public global::System.IntPtr lpHdr;

		[global::System.Runtime.InteropServices.ComConversionLossAttribute()]
		public global::System.IntPtr lpPixFmt;
		public global::MSVidCtlLib.tagSIZE szAspectRatio;
		public uint dwMinBuffers;
		public uint dwMaxBuffers;
		public uint dwInterlaceFlags;
		public global::MSVidCtlLib.tagSIZE szNativeSize;
	}
}

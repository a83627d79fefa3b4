/*
 * Declares runtime-callable wrappers for a COM charting control that samples counters, and for its
 * log-file collection, so managed code can create and drive them. Every member is an extern
 * InternalCall stub with no managed body: the runtime forwards each call to the underlying COM
 * object. LogFilesClass is a collection that can be enumerated with foreach, added to by path and
 * removed from by index. SystemMonitorClass is the control itself, and it reaches the same COM
 * object through its public dispatch methods and its explicit ISystemMonitor members. Strings
 * cross as BSTRs, colors as OLE_COLOR values held in uint, and counter and log-file objects as COM
 * interfaces.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;
using System.Reflection;

namespace SystemMonitor
{
	/// <summary>
	/// ClassInterfaceType.None means no class interface is generated, so callers work through
	/// ILogFiles or LogFiles. FCanCreate allows `new` to create the COM object registered under
	/// this Guid.
	/// </summary>
	[ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("2735D9FD-F6B9-4F19-A5D9-E2D068584BC5")]
	public class LogFilesClass : ILogFiles, LogFiles, System.Collections.IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard enumerator dispatch id, and FRestricted hides it from
		/// type-library browsers. The custom marshaler wraps the returned IEnumVARIANT as an
		/// IEnumerator, which is what lets foreach walk the collection.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();

		/// <summary>
		/// The path goes out as a BSTR and the new item comes back as a COM interface. PreserveSig
		/// is not set, so a failing HRESULT is raised as an exception instead of being returned.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743811)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern LogFileItem Add([In] [MarshalAs(UnmanagedType.BStr)] string pathname);

		/// <summary>
		/// UnmanagedType.Struct on an object parameter marshals it as a VARIANT, so any value a
		/// VARIANT can hold may be passed. Which index kinds are accepted is decided on the COM
		/// side.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		public virtual extern void Remove([In] [MarshalAs(UnmanagedType.Struct)] object index);
	}

	/// <summary>
	/// Selects which statistic the control reports. These integer values are exactly what crosses
	/// to COM, so renumbering them would change the meaning of stored or passed settings.
	/// </summary>
	public enum ReportValueTypeConstants : int
	{
		sysmonDefaultValue = 0,
		sysmonCurrentValue = 1,
		sysmonAverage = 2,
		sysmonMinimum = 3,
		sysmonMaximum = 4,
	}

	[ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), DefaultMember("Counters"), ComSourceInterfaces("SystemMonitor.DISystemMonitorEvents\0\0"), Guid("C4D2D8E0-D1DD-11CE-940F-008029004347"), ClassInterface(ClassInterfaceType.None)]
	public partial class SystemMonitorClass : DISystemMonitor, SystemMonitor, DISystemMonitorEvents_Event, ISystemMonitor
	{
		/// <summary>
		/// The public methods carry dispatch ids and PreserveSig, so whatever the native call
		/// returns is not converted into an exception here. The explicit ISystemMonitor versions
		/// further down reach the same operations without PreserveSig.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(20)]
		public virtual extern void CollectSample();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(21)]
		public virtual extern void UpdateGraph();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(22)]
		public virtual extern void BrowseCounters();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(23)]
		public virtual extern void DisplayProperties();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(41)]
		public virtual extern void Paste();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(48)]
		public virtual extern void Copy();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(49)]
		public virtual extern void Reset();

		/// <summary>
		/// Each property from here on is an explicit ISystemMonitor implementation, so it is
		/// reachable only through a reference of that interface type. Every get and set is a
		/// separate forwarded COM call with no managed field behind it.
		/// </summary>
		extern int ISystemMonitor.Appearance
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		/// <summary>
		/// OLE_COLOR is carried as a uint, so callers pass the packed color number rather than a
		/// System.Drawing.Color.
		/// </summary>
		[ComAliasName("stdole.OLE_COLOR")]
		extern uint ISystemMonitor.BackColor
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		extern int ISystemMonitor.BorderStyle
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[ComAliasName("stdole.OLE_COLOR")]
		extern uint ISystemMonitor.ForeColor
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		/// <summary>
		/// The font is marshaled as a COM interface of the stdole font type, not as a
		/// System.Drawing.Font.
		/// </summary>
		extern stdole.StdFont ISystemMonitor.Font
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.Interface)]
			set;
		}

		/// <summary>
		/// There is no setter, so the counter collection can be obtained and changed through its
		/// own members but never replaced. DefaultMember on the class makes this the default member
		/// for late-bound callers.
		/// </summary>
		extern Counters ISystemMonitor.Counters
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		extern bool ISystemMonitor.ShowVerticalGrid
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern bool ISystemMonitor.ShowHorizontalGrid
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern bool ISystemMonitor.ShowLegend
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern bool ISystemMonitor.ShowScaleLabels
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern bool ISystemMonitor.ShowValueBar
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern int ISystemMonitor.MaximumScale
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern int ISystemMonitor.MinimumScale
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern float ISystemMonitor.UpdateInterval
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern DisplayTypeConstants ISystemMonitor.DisplayType
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern bool ISystemMonitor.ManualUpdate
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		/// <summary>
		/// Like the other string members, the title travels as a BSTR in both directions.
		/// </summary>
		extern string ISystemMonitor.GraphTitle
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		extern string ISystemMonitor.YAxisLabel
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// These reach the same operations as the public DispId methods above. Because PreserveSig
		/// is absent here, a failing HRESULT surfaces as a managed exception.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void ISystemMonitor.CollectSample();

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void ISystemMonitor.UpdateGraph();

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void ISystemMonitor.BrowseCounters();

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void ISystemMonitor.DisplayProperties();

		/// <summary>
		/// The method is hidden from type-library browsers, and the counter comes back through an
		/// out parameter rather than a return value, so callers must supply a variable to receive
		/// it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		public virtual extern void Counter([In] int iIndex, [MarshalAs(UnmanagedType.Interface)] out ICounterItem ppICounter);

		/// <summary>
		/// Sends the counter path as a BSTR and hands back the created counter through the out
		/// parameter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		public virtual extern void AddCounter([In] [MarshalAs(UnmanagedType.BStr)] string bsPath, [MarshalAs(UnmanagedType.Interface)] out ICounterItem ppICounter);

		/// <summary>
		/// Expects an ICounterItem, such as one produced by Counter or AddCounter, marshaled as a
		/// COM interface pointer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		public virtual extern void DeleteCounter([In] [MarshalAs(UnmanagedType.Interface)] ICounterItem pCtr);

		[ComAliasName("stdole.OLE_COLOR")]
		extern uint ISystemMonitor.BackColorCtl
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		extern string ISystemMonitor.LogFileName
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// DateTime maps to the COM DATE type, so only values an OLE Automation date can represent
		/// survive the crossing. The same applies to LogViewStop.
		/// </summary>
		extern DateTime ISystemMonitor.LogViewStart
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern DateTime ISystemMonitor.LogViewStop
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[ComAliasName("stdole.OLE_COLOR")]
		extern uint ISystemMonitor.GridColor
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		[ComAliasName("stdole.OLE_COLOR")]
		extern uint ISystemMonitor.TimeBarColor
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		extern bool ISystemMonitor.Highlight
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern bool ISystemMonitor.ShowToolbar
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void ISystemMonitor.Paste();

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void ISystemMonitor.Copy();

		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void ISystemMonitor.Reset();

		extern bool ISystemMonitor.ReadOnly
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		/// <summary>
		/// Uses the ReportValueTypeConstants enum declared above, whose int values are what reach
		/// COM.
		/// </summary>
		extern ReportValueTypeConstants ISystemMonitor.ReportValueType
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern bool ISystemMonitor.MonitorDuplicateInstances
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		extern int ISystemMonitor.DisplayFilter
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		/// <summary>
		/// This property is read-only like Counters. It returns the LogFiles interface implemented
		/// by LogFilesClass, through which log files are enumerated, added and removed.
		/// </summary>
		extern LogFiles ISystemMonitor.LogFiles
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		extern DataSourceTypeConstants ISystemMonitor.DataSourceType
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		/// <summary>
		/// Passed as a BSTR. No managed validation runs before the value reaches COM, so any
		/// checking happens on the native side.
		/// </summary>
		extern string ISystemMonitor.SqlDsnName
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		extern string ISystemMonitor.SqlLogSetName
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}
	}
}

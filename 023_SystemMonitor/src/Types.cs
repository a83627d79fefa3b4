using System;
using System.Runtime.InteropServices;
namespace SystemMonitor{
	/// <summary>
	/// This is the sink interface the control calls through IDispatch by DispIds 1 to 5, so those
	/// values, not the order of the methods, decide which handler runs. Its Guid must stay equal to
	/// the IID that DISystemMonitorEvents_EventProvider.Init passes to FindConnectionPoint;
	/// otherwise the provider finds a different connection point or none.
	/// DISystemMonitorEvents_SinkHelper implements it, and each of its methods only forwards the
	/// index, or nothing for OnSampleCollected, to one optional delegate.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("84979930-4AB3-11CF-943A-008029004347")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface DISystemMonitorEvents
	{
		/// <summary>
		/// Occurs when the user has selected counters with the mouse.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		/// <param name="iIndex">Specifies the index of the counter.</param>
		[PreserveSig]
		[DispId(1)]
		void OnCounterSelected([In] int iIndex);

		/// <summary>
		/// Occurs when a counter is added to the System Monitor control.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		/// <param name="iIndex">Specifies the index of a counter.</param>
		[PreserveSig]
		[DispId(2)]
		void OnCounterAdded([In] int iIndex);

		/// <summary>
		/// Occurs when a counter is deleted from a System Monitor control.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		/// <param name="iIndex">Specifies the index of the counter.</param>
		[PreserveSig]
		[DispId(3)]
		void OnCounterDeleted([In] int iIndex);

		/// <summary>
		/// Occurs when a sample performed, ie. GetValue must return new information.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		[PreserveSig]
		[DispId(4)]
		void OnSampleCollected();

		/// <summary>
		/// Occurs when the user double-clicks the left mouse button inside a System Monitor control.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		/// <param name="index">The zero-based index of the counter nearest the the location of the double-click.</param>
		[PreserveSig]
		[DispId(5)]
		void OnDblClick([In] int index);
	}

	/// <summary>
	/// Occurs when a counter is added to the System Monitor control.
	/// </summary>
	[ComVisible(false)]
	public delegate void DISystemMonitorEvents_OnCounterAddedEventHandler([In] int iIndex);
	/// <summary>
	/// Occurs when a counter is deleted from the System Monitor control.
	/// </summary>
	[ComVisible(false)]
	public delegate void DISystemMonitorEvents_OnCounterDeletedEventHandler([In] int iIndex);
	/// <summary>
	/// Occurs when the user has selected counters with the mouse.
	/// </summary>
	[ComVisible(false)]
	public delegate void DISystemMonitorEvents_OnCounterSelectedEventHandler([In] int iIndex);
	/// <summary>
	/// Occurs when the user double-clicks the left mouse button inside a System Monitor control.
	/// </summary>
	[ComVisible(false)]
	public delegate void DISystemMonitorEvents_OnDblClickEventHandler([In] int index);
	/// <summary>
	/// Occurs when a sample performed, ie. GetValue must return new information.
	/// </summary>
	[ComVisible(false)]
	public delegate void DISystemMonitorEvents_OnSampleCollectedEventHandler();

}

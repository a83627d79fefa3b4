/*
 * Declares managed bindings for a COM view control, so .NET code can create it, call its dispatch
 * methods and receive its events. DMView2Class is the creatable class, and its methods carry the
 * same DispIds as the _DDMView2 dispatch interface, so each call is forwarded by the runtime to
 * the COM object. Events flow the other way through COM connection points. The event provider
 * casts the wrapped object to a connection point container, finds the event interface's connection
 * point in Init, and keeps sink helpers in a list, each holding a cookie. Init must run before the
 * connection point or the sink list is used.
 */
namespace DMVIEW2Lib
{
	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// The ComSourceInterfaces string is a null-separated list ending in a double null, naming
	/// _DDMView2Events as the event source. ClassInterfaceType.None means no extra class interface
	/// is generated, so callers reach members through the implemented interfaces.
	/// </summary>
	[ComImport, Guid("aeb84c83-95dc-11d0-b7fc-b61140119c4a"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("DMVIEW2Lib._DDMView2Events\0\0")]
	public class DMView2Class : _DDMView2, DMView2, _DDMView2Events_Event
	{
		// Methods
		[DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void LoadData(int ConnectionStatus);
		
		[DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void Init(int pDMSnapin, int pTaskData, int pSnapin);
		
		[DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void AddRow(int lCookie);
		
		[DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void ChangeRow(int lCookie);
		
		[DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void DeleteRow(int lCookie);
		
		[DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void SetViewType(short nViewNum);
		
		[DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void RefreshDiskView();
		
		[DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void GetListViewsWidths();
		
		[DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void UIStateChange(int dwState);
		
		[DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void ResetLoadState(int LoadDataState);
		
		[DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void SysColorChange();
		
		[DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void ReloadData();
	}
	
	/// <summary>
	/// InterfaceIsIDispatch routes calls late-bound through IDispatch by DispId, so the DispId
	/// values, not member order, select the COM method. They run from 2 to 13 and must stay in step
	/// with DMView2Class.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), ComImport, Guid("aeb84c81-95dc-11d0-b7fc-b61140119c4a"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _DDMView2
	{
		// Methods
		[DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void LoadData(int ConnectionStatus);
		
		[DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Init(int pDMSnapin, int pTaskData, int pSnapin);
		
		[DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void AddRow(int lCookie);
		
		[DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void ChangeRow(int lCookie);
		
		[DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DeleteRow(int lCookie);
		
		[DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetViewType(short nViewNum);
		
		[DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RefreshDiskView();
		
		[DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void GetListViewsWidths();
		
		[DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void UIStateChange(int dwState);
		
		[DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void ResetLoadState(int LoadDataState);
		
		[DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SysColorChange();
		
		[DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void ReloadData();
	}
	
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _DDMView2Events_SinkHelper : _DDMView2Events
	{
		/// <summary>
		/// Holds the connection cookie for this sink and starts at 0 until a connection supplies
		/// one. In the connection point protocol, Unadvise takes this cookie to disconnect the
		/// sink.
		/// </summary>
		public int m_dwCookie;
		internal _DDMView2Events_SinkHelper() {
			this.m_dwCookie = 0;
		}
	}
	
	internal sealed partial class _DDMView2Events_EventProvider : _DDMView2Events_Event, IDisposable
	{
		// Fields
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Stays null until Init runs, so adding or removing sinks before then would dereference
		/// null.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		
		// Methods
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tmp_pConnectionPoint = null;
			// FindConnectionPoint looks up by this IID, so it must match the source interface
			// named on the coclass.
			System.Guid tmp_uuid = new System.Guid("aeb84c82-95dc-11d0-b7fc-b61140119c4a");
			this.m_ConnectionPointContainer.FindConnectionPoint(ref tmp_uuid, out tmp_pConnectionPoint);
			this.m_ConnectionPoint = tmp_pConnectionPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// The explicit cast throws InvalidCastException if the object does not implement the
		/// connection point container. No connection point is looked up here, because that waits
		/// for Init.
		/// </summary>
		public _DDMView2Events_EventProvider(object RCWObject) {
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)RCWObject;
		}
		
		/// <summary>
		/// Runs the finalization logic directly, then SuppressFinalize stops the garbage collector
		/// from running it a second time.
		/// </summary>
		public void Dispose() {
			this.Finalize();
			System.GC.SuppressFinalize(this);
		}
	}
}

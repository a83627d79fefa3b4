/*
 * Acts as a factory for the engine's objects and is the one class in these files marked
 * FCanCreate, so new QESessionClass() activates the COM object by its Guid. The other objects come
 * from its argument-less Create methods at DispIds 100 to 111 and 115. The session also finds a
 * connection matching a given one and rebuilds a QERowset from encapsulated data. Through
 * IQEPersist it joins a save by way of a shared int cookie.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("BDE2D224-27E0-4925-A4E1-F5F38A191ABC")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class QESessionClass : IQESession, QESession, IQEPersist
	{
		/// <summary>
		/// matchOptions defaults to QEMatchConnection_Default when omitted; what counts as a match,
		/// and what comes back when nothing matches, are decided inside the COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern QEConnection FindMatchingConnection([In][MarshalAs(UnmanagedType.Interface)] QEConnection pConnection, [In] QEMatchConnectionOptionEnum matchOptions = QEMatchConnectionOptionEnum.QEMatchConnection_Default);
		/// <summary>
		/// Each Create method takes no arguments and returns an interface pointer. A connection
		/// made here is the kind FindMatchingConnection and every BuildSchemaRowset method take.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(100)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern QEConnection CreateConnection();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(101)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern QEProperty CreateProperty();
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(102)]
		public virtual extern QERangeValue CreateRangeValue();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(103)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern QESummaryField CreateSummaryField();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(104)]
		public virtual extern QEQueryInfo CreateQueryInfo();
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(105)]
		public virtual extern QERangeInfoNode CreateRangeInfoNode();
		[DispId(106)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern QEJoinNode CreateJoinNode();
		[DispId(107)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern QELinkNode CreateLinkNode();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(108)]
		public virtual extern QELink CreateLink();
		/// <summary>
		/// The saver and loader made here pair up by int IDs:
		/// QESessionSaverClass.GetSaveIDForObject returns the ID that
		/// QESessionLoaderClass.GetObjectForSaveID takes.
		/// </summary>
		[DispId(109)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern QESessionSaver CreateSessionSaver();
		[DispId(110)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern QESessionLoader CreateSessionLoader();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(111)]
		public virtual extern QEParameterValue CreateParameterValue();
		/// <summary>
		/// Takes a VARIANT and a QESaveFormatEnum, the same types QERowsetClass.Encapsulate returns
		/// and takes, so the value and format from an Encapsulate call fit this signature; no
		/// default format is supplied.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(112)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern QERowset LoadRowset([In][MarshalAs(UnmanagedType.Struct)] object vtRowsetData, [In] QESaveFormatEnum dataFormat);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(114)]
		public virtual extern void NewDatabaseDllInstalled();
		[DispId(115)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern QEParameterValues CreateParameterValues();
		/// <summary>
		/// PrepareToSave and SaveObject implement IQEPersist without DispIds, and both take the
		/// same int saveStateCookie, which is passed straight to the COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PrepareToSave([In] int saveStateCookie);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SaveObject([In] int saveStateCookie);
	}
}

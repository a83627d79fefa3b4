/*
 * Declares the COM interop surface for a file-transfer component: creatable coclass wrappers,
 * their interfaces, callback delegates and the enums they pass. A caller creates
 * FTConnectionClass, asks it for a service object through GetFTService, and calls operations on
 * that service with FTDataItemClass objects passed as IUnknown plus an FT_DATA_ITEM_TYPE tag.
 * Progress and password requests come back through IFTNotify, which IFTNotify_SinkHelper receives
 * and forwards to whichever delegate field is set. Every extern method has no managed body; the
 * runtime routes each call to the underlying COM object.
 */
namespace AldeTix
{
	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// ClassInterfaceType.None keeps the runtime from generating a class interface, so COM sees
	/// this object only through IFTNotify.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IFTNotify_SinkHelper : IFTNotify
	{
		// Fields
		public IFTNotify_TransferStatusEventHandler m_TransferStatusDelegate;
		/// <summary>
		/// Either delegate field may stay null; each callback checks its own field, so a handler
		/// can be attached for one event and not the other.
		/// </summary>
		public IFTNotify_PasswordQueryEventHandler m_PasswordQueryDelegate;
		/// <summary>
		/// Only the constructor writes this field, setting it to 0; its later use lies outside this
		/// class.
		/// </summary>
		public int m_dwCookie;

		// Methods
		public void TransferStatus(FTOPERATION a, uint b, uint c, FTSTATUSINFO d, uint e, object f)
		{
			// With no handler attached the notification is dropped and the call returns normally,
			// so the COM caller sees no error.
			if (this.m_TransferStatusDelegate != null)
			{
				this.m_TransferStatusDelegate(a, b, c, d, e, f);
			}
		}

		/// <summary>
		/// The string is in/out as a BSTR, so whatever value the handler leaves in it goes back to
		/// the COM caller as the password.
		/// </summary>
		public void PasswordQuery(ref string a)
		{
			if (this.m_PasswordQueryDelegate != null)
			{
				// Passing by ref lets the handler replace the string; with no handler the caller
				// gets its own value back unchanged.
				this.m_PasswordQueryDelegate(ref a);
			}
		}

		/// <summary>
		/// Internal, so only code in this assembly can create a sink; the three assignments give
		/// the same values the fields would have by default.
		/// </summary>
		internal IFTNotify_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_TransferStatusDelegate = null;
			this.m_PasswordQueryDelegate = null;
		}
	}

	/// <summary>
	/// ComImport with a Guid makes new FTConnectionClass() create the COM object by that CLSID
	/// instead of running managed code.
	/// </summary>
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("6827F0C2-1958-4A56-A660-DA89158B8EEB")]
	public class FTConnectionClass : ISLConnection, FTConnection, IFTConnection
	{
		// Methods
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetConnection([MarshalAs(UnmanagedType.IUnknown), In] object pIDataStream);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void RemoveConnection();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetServiceInfo([ComAliasName("AldeTix.SLConn_ServType"), Out] out SLConn_ServType peServType, [ComAliasName("AldeTix.SLConn_ConnType"), Out] out SLConn_ConnType peConnType, [MarshalAs(UnmanagedType.BStr), Out] out string pstrVersion, [Out, MarshalAs(UnmanagedType.BStr)] out string pstrServInfo);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void StartServerMode([ComAliasName("AldeTix.SLConn_ServerType"), In] SLConn_ServerType eServerType, [In, MarshalAs(UnmanagedType.IUnknown)] object pIServer);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void StopServerMode();
		/// <summary>
		/// The service comes back as a plain object holding an IUnknown; the caller must cast it to
		/// the interface it needs, such as IFTService or IFTAuthenticate.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetFTService([In, ComAliasName("AldeTix.FTOPERMODE")] FTOPERMODE mode, [MarshalAs(UnmanagedType.IUnknown), Out] out object ppUnk);
	}

	/// <summary>
	/// One object implements both IFTFile and IFTFolder, so the same item type can be passed as
	/// FT_FILE or FT_FOLDER, and ClearFile and ClearFolder act on the matching part.
	/// </summary>
	[Guid("78CC20E7-4205-4E77-B1D8-AF419682A438"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
	public class FTDataItemClass : IFTFile, FTDataItem, IFTFolder
	{
		// Methods
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ClearFile();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ClearFolder();
	}

	[Guid("C8207A9D-0C69-42BF-9163-1B33E73D727A")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("AldeTix.IFTNotify\0\0")]
	[ComImport]
	public partial class FTServiceClass : IFTService, FTService, IFTNotify_Event, IFTAuthenticate, IFTPCD
	{
		// Methods
		[MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
		public virtual extern void FTInit([ComAliasName("AldeTix.FTOPERMODE"), In] FTOPERMODE mode, [Out, MarshalAs(UnmanagedType.IUnknown)] out object ppUnk);
		[MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
		public virtual extern void Connect([In, ComAliasName("AldeTix.FT_CONNECT_SERVICE")] FT_CONNECT_SERVICE typeOfService);
		[MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
		public virtual extern void Disconnect([In, ComAliasName("AldeTix.FT_CONNECT_SERVICE")] FT_CONNECT_SERVICE typeOfService);
		/// <summary>
		/// ItemType tells the COM side whether to treat pUnkDataItem as a file or a folder; the
		/// same pair of arguments is used by Delete, Get, Move, Copy, ChangePermission, Rename and
		/// Install.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Put([MarshalAs(UnmanagedType.IUnknown), In] object pUnkDataItem, [ComAliasName("AldeTix.FT_DATA_ITEM_TYPE"), In] FT_DATA_ITEM_TYPE ItemType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ChangeCurrentFolder([In, ComAliasName("AldeTix.FTPATH")] FTPATH PathOperation, [MarshalAs(UnmanagedType.BStr), In] string SubFolderName);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Cancel();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Delete([MarshalAs(UnmanagedType.IUnknown), In] object pUnkDataItem, [ComAliasName("AldeTix.FT_DATA_ITEM_TYPE"), In] FT_DATA_ITEM_TYPE ItemType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Get([In, MarshalAs(UnmanagedType.IUnknown)] object pUnkDataItem, [ComAliasName("AldeTix.FT_DATA_ITEM_TYPE"), In] FT_DATA_ITEM_TYPE ItemType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetCurrentFolderListing();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetDeviceCapability();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Move([MarshalAs(UnmanagedType.IUnknown), In] object pUnkDataItem, [In, ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Copy([In, MarshalAs(UnmanagedType.IUnknown)] object pUnkDataItem, [In, ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ChangePermission([MarshalAs(UnmanagedType.IUnknown), In] object pUnkDataItem, [In, ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Rename([In, MarshalAs(UnmanagedType.IUnknown)] object pUnkDataItem, [In, ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
		/// <summary>
		/// Password comes before username here and in IFTAuthenticate; both are strings, so swapped
		/// arguments compile without warning.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Authenticate([MarshalAs(UnmanagedType.BStr), In] string password, [MarshalAs(UnmanagedType.BStr), In] string username);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void StateOfApplications([In, ComAliasName("AldeTix.FT_PCD_ApplicationState")] FT_PCD_ApplicationState StateOfApplications);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Install([MarshalAs(UnmanagedType.IUnknown), In] object pUnkDataItem, [ComAliasName("AldeTix.FT_DATA_ITEM_TYPE"), In] FT_DATA_ITEM_TYPE ItemType);
		/// <summary>
		/// The two formats are passed as raw 16-bit codes; no enum for them is declared here.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Conversion([In, MarshalAs(UnmanagedType.IUnknown)] object pUnkDataItem, [ComAliasName("AldeTix.FT_DATA_ITEM_TYPE"), In] FT_DATA_ITEM_TYPE ItemType, [In] short FormatOfSource, [In] short FormatOfTarget);
	}

	[TypeLibType(TypeLibTypeFlags.FOleAutomation)]
	[Guid("68388D2D-06FF-440E-8E9B-16202CA7D3CF"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	[ComImport]
	public interface IFTAuthenticate
	{
		/// <summary>
		/// As with every IUnknown-based interface here, methods map to vtable slots in declaration
		/// order, so reordering or inserting members breaks calls.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Authenticate([MarshalAs(UnmanagedType.BStr), In] string password, [In, MarshalAs(UnmanagedType.BStr)] string username);
	}

	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown), TypeLibType(TypeLibTypeFlags.FOleAutomation), ComImport]
	[Guid("0436CCF4-46A6-4984-9C36-EC8FFC96035B")]
	public interface IFTConnection
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetFTService([ComAliasName("AldeTix.FTOPERMODE"), In] FTOPERMODE mode, [MarshalAs(UnmanagedType.IUnknown), Out] out object ppUnk);
	}

	[Guid("07E02719-157C-44DC-8248-C72A88EFC4D1"), TypeLibType(TypeLibTypeFlags.FOleAutomation), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IFTFile
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ClearFile();
	}

	[Guid("5B96CD30-B94E-4A7F-A6A9-6FEB45C26AD1"), TypeLibType(TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComImport]
	public interface IFTFolder
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ClearFolder();
	}

	/// <summary>
	/// PasswordQuery is declared before TransferStatus, and that order fixes their vtable slots;
	/// the sink helper implements both in the same signatures.
	/// </summary>
	[Guid("9CC0867B-E0C2-4258-A35C-8547E8D94BC8"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), TypeLibType(TypeLibTypeFlags.FOleAutomation), ComImport]
	public interface IFTNotify
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		void PasswordQuery([MarshalAs(UnmanagedType.BStr), In, Out] ref string password);
		/// <summary>
		/// Byte counts are 32-bit unsigned, so neither count can exceed 4,294,967,295.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void TransferStatus([In, ComAliasName("AldeTix.FTOPERATION")] FTOPERATION TypeOfOperation, [In] uint dwTransferredBytes, [In] uint dwAllBytes, [ComAliasName("AldeTix.FTSTATUSINFO"), In] FTSTATUSINFO OperationStatus, [In] uint Result, [In, MarshalAs(UnmanagedType.IUnknown)] object pUnk);
	}

	/// <summary>
	/// Not visible to COM; the signature copies IFTNotify.PasswordQuery so the sink can forward the
	/// ref argument unchanged.
	/// </summary>
	[ComVisible(false)]
	public delegate void IFTNotify_PasswordQueryEventHandler([MarshalAs(UnmanagedType.BStr), In, Out] ref string password);

	/// <summary>
	/// Copies IFTNotify.TransferStatus parameter for parameter, letting the sink pass all six
	/// values straight through.
	/// </summary>
	[ComVisible(false)]
	public delegate void IFTNotify_TransferStatusEventHandler([ComAliasName("AldeTix.FTOPERATION"), In] FTOPERATION TypeOfOperation, [In] uint dwTransferredBytes, [In] uint dwAllBytes, [ComAliasName("AldeTix.FTSTATUSINFO"), In] FTSTATUSINFO OperationStatus, [In] uint Result, [In, MarshalAs(UnmanagedType.IUnknown)] object pUnk);

	[Guid("1B56168D-8453-4826-8D57-5B13D378B78D"), TypeLibType(TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComImport]
	public interface IFTPCD
	{
		/// <summary>
		/// Method order here must match the order IFTPCD occupies on the COM object; FTServiceClass
		/// repeats these same three signatures.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void StateOfApplications([In, ComAliasName("AldeTix.FT_PCD_ApplicationState")] FT_PCD_ApplicationState StateOfApplications);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Install([In, MarshalAs(UnmanagedType.IUnknown)] object pUnkDataItem, [In, ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Conversion([In, MarshalAs(UnmanagedType.IUnknown)] object pUnkDataItem, [ComAliasName("AldeTix.FT_DATA_ITEM_TYPE"), In] FT_DATA_ITEM_TYPE ItemType, [In] short FormatOfSource, [In] short FormatOfTarget);
	}

	[Guid("E0BE2E8C-1D67-4DCB-8BAC-FB1C5AE474AF")]
	public enum FT_PCD_ApplicationState
	{
		/// <summary>
		/// 0x31 is 49, so the two states are 49 and 50; the numbers cross into COM as they are and
		/// must not be renumbered.
		/// </summary>
		FT_PCD_STOP = 0x31,
		FT_PCD_START = 50
	}

	/// <summary>
	/// Reported as TypeOfOperation in TransferStatus; most values pair with a method name on
	/// FTServiceClass, numbered from 1 with no zero member.
	/// </summary>
	public enum FTOPERATION
	{
		FT_NONE = 1,
		FT_CHANGECURRENTFOLDER = 2,
		FT_GETCURRENTFOLDERLISTING = 3,
		FT_GETDEVICECAPABILITY = 4,
		FT_PUT = 5,
		FT_GET = 6,
		FT_CANCEL = 7,
		FT_DELETE = 8,
		FT_RENAME = 9,
		FT_CHANGEPERMISSION = 10,
		FT_COPY = 11,
		FT_MOVE = 12,
		FT_CONNECT = 13,
		FT_DISCONNECT = 14,
		FT_PCD_STATEOFAPPLICATIONS = 15,
		FT_PCD_INSTALL = 16,
		FT_PCD_CONVERSION = 17
	}

	/// <summary>
	/// Chooses the role for FTInit and GetFTService; a default(FTOPERMODE) of 0 matches no named
	/// member.
	/// </summary>
	public enum FTOPERMODE
	{
		FT_CLIENT = 1,
		FT_SERVER = 2,
		FT_UNKNOWN = 3
	}

	/// <summary>
	/// Selects the ChangeCurrentFolder move, which takes SubFolderName alongside it.
	/// </summary>
	public enum FTPATH
	{
		ROOT = 1,
		PARENT = 2,
		SUB = 3
	}

	/// <summary>
	/// Reported as OperationStatus in TransferStatus; the member name UNITIALIZE is spelled as it
	/// stands and other code refers to it that way.
	/// </summary>
	public enum FTSTATUSINFO
	{
		STARTED = 1,
		ONGOING = 2,
		DONE = 3,
		CANCELLED = 4,
		FAILED = 5,
		UNITIALIZE = 6
	}

	/// <summary>
	/// Argument to Connect and Disconnect.
	/// </summary>
	public enum FT_CONNECT_SERVICE
	{
		FT_CONNECT_FOLDER_BROWSER = 1,
		FT_CONNECT_DEFAULT = 2,
		FT_NOT_CONNECT = 3
	}

	/// <summary>
	/// Tags each data item passed to the service so the COM side knows which interface to use on
	/// it.
	/// </summary>
	public enum FT_DATA_ITEM_TYPE
	{
		FT_FILE = 1,
		FT_FOLDER = 2
	}
}

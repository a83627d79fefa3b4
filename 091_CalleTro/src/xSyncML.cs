/*
 * Declares the managed views of a set of native COM interfaces for SyncML-style message exchange,
 * so that .NET code can call into the native engine and be called back by it. ISMLMain drives
 * transport: it creates and releases HTTP or OBEX connections, pushes packages and aborts.
 * ISMLInstanceData builds and reads one message's contents through matching Set and Get methods.
 * ISMLMeta carries metadata objects handed out through those methods. ISMLNotify is the callback
 * shape for progress, incoming data, errors and password requests. Each declaration supplies only
 * signatures, and the native side does all the work.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CalleTro
{
	/// <summary>
	/// ComImport with this Guid binds the interface to an existing native IID, and
	/// InterfaceIsIUnknown makes calls go straight through vtable slots in declaration order.
	/// Inserting, removing or reordering methods in any interface here would shift every later slot
	/// and call the wrong native function.
	/// </summary>
	[ComImport, Guid("05AB2301-FD1A-4081-A506-910983DD5356"), TypeLibType(TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface ISMLMain
	{
		/// <summary>
		/// PreserveSig is not set, so a failing HRESULT from the native method is turned into a
		/// managed exception rather than returned. The package array is passed by reference even
		/// though it is marked In only.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void PutPackage([In] ref Array psaPackage, [In] XMLEncodingType SyncType, [In] bool bFinal);
		/// <summary>
		/// The four strings are marshaled as BSTRs for the duration of the call.
		/// ReleaseHTTPConnection below is the matching teardown for this connection.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void CreateHTTPConnection([In, MarshalAs(UnmanagedType.BStr)] string sHTTPAddress, [In, MarshalAs(UnmanagedType.BStr)] string sUserName, [In, MarshalAs(UnmanagedType.BStr)] string sPassword, [In, MarshalAs(UnmanagedType.BStr)] string sProxyAddress);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ReleaseHTTPConnection();
		/// <summary>
		/// In COM interop a managed bool marshals by default as VARIANT_BOOL, so bReqAuth and the
		/// other bool parameters here follow that convention.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void CreateOBEXConnection([In, MarshalAs(UnmanagedType.BStr)] string sPINCode, [In] bool bReqAuth);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ReleaseOBEXConnection();
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Abort();
	}

	/// <summary>
	/// The Set methods come first and the Get methods follow in roughly matching order, such as
	/// SetHeaderData with GetHeaderData. The vtable-order rule applies to the whole list.
	/// </summary>
	[ComImport, Guid("EA4EE0A6-5F15-45EC-876D-384F24EFD971"), TypeLibType(TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface ISMLInstanceData
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetHeaderData([In, MarshalAs(UnmanagedType.BStr)] string sTargetURI, [In, MarshalAs(UnmanagedType.BStr)] string sTargetName, [In, MarshalAs(UnmanagedType.BStr)] string sSourceURI, [In, MarshalAs(UnmanagedType.BStr)] string sSourceName, [In, MarshalAs(UnmanagedType.BStr)] string sResponceURI, [In] bool bNoResp, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
		/// <summary>
		/// A parameter declared ref with both In and Out lets the native side return a different
		/// SMLMeta through the same variable. Callers should reread it after the call instead of
		/// keeping the object they passed in.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetCredentialsData([In] ref Array psaCredData, [In, MarshalAs(UnmanagedType.BStr)] string sUserID, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetMessage([In] bool bEndCommand, [In] bool bFinal);
		/// <summary>
		/// nCmdid and the other counters and references in this interface are 16-bit signed shorts,
		/// so their range is -32768 to 32767.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetGeneric([In] SMLCommandType GenCom, [In] short nCmdid, [In] bool bNoResp, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetAlert([In] short nCmdid, [In] AlertType AType, [In] short nUserType, [In] bool bNoResp, [In] bool bUseCred);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetExec([In] short nCmdid, [In] bool bNoResp, [In] bool bUseCred);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetGetPut([In] SMLCommandType GenCom, [In] short nCmdid, [In] bool bNoResp, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.BStr)] string sCmdLang, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetMap([In] short nCmdid, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetURI, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetName, [In, MarshalAs(UnmanagedType.BStr)] string sCmdSourceURI, [In, MarshalAs(UnmanagedType.BStr)] string sCmdSourceName, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetResult([In] short nCmdid, [In] short nMsgRef, [In] short nCmdRef, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetRef, [In, MarshalAs(UnmanagedType.BStr)] string sCmdSourceRef, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetSearch([In] short nCmdid, [In] bool bNoResp, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetURI, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetName, [In, MarshalAs(UnmanagedType.BStr)] string sCmdLang, [In, MarshalAs(UnmanagedType.BStr)] string sCmdData, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetStatus([In] short nCmdid, [In] short nMsgRef, [In] short nCmdRef, [In, MarshalAs(UnmanagedType.BStr)] string sCmdRef, [In] SMLStatusCode StatCode, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLMeta ppIChalMeta);
		/// <summary>
		/// SetAtomSeq and SetSync take a bEndCommand flag, as SetMessage does, alongside their
		/// command fields.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetAtomSeq([In] SMLCommandType GenCom, [In] bool bEndCommand, [In] short nCmdid, [In] bool bNoResp, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetSync([In] bool bEndCommand, [In] short nCmdid, [In] bool bNoResp, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetURI, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetName, [In, MarshalAs(UnmanagedType.BStr)] string sCmdSourceURI, [In, MarshalAs(UnmanagedType.BStr)] string sCmdSourceName, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLMeta ppIMeta);
		/// <summary>
		/// One item carries an SMLIEType value together with both a raw data array and an
		/// SMLDevInfo interface, both passed by reference.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetItemElement([In, MarshalAs(UnmanagedType.BStr)] string sItemTarget, [In, MarshalAs(UnmanagedType.BStr)] string sItemTargetName, [In, MarshalAs(UnmanagedType.BStr)] string sItemSource, [In, MarshalAs(UnmanagedType.BStr)] string sItemSourceName, [In] SMLIEType IEType, [In] ref Array psaItemData, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLDevInfo pIDevInfo, [In, MarshalAs(UnmanagedType.Interface), Out] ref SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetMapItemElement([In, MarshalAs(UnmanagedType.BStr)] string sMITargetURI, [In, MarshalAs(UnmanagedType.BStr)] string sMITargetName, [In, MarshalAs(UnmanagedType.BStr)] string sMISourceURI, [In, MarshalAs(UnmanagedType.BStr)] string sMISourceName);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetRefLocation([In, MarshalAs(UnmanagedType.BStr)] string sTargetRef, [In, MarshalAs(UnmanagedType.BStr)] string sSourceRef);
		/// <summary>
		/// For out BSTR parameters the marshaler builds managed strings from the native ones and
		/// frees the native copies. Out interface pointers come back wrapped as managed objects.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetHeaderData([MarshalAs(UnmanagedType.BStr)] out string psTargetURI, [MarshalAs(UnmanagedType.BStr)] out string psTargetName, [MarshalAs(UnmanagedType.BStr)] out string psSourceURI, [MarshalAs(UnmanagedType.BStr)] out string psSourceName, [MarshalAs(UnmanagedType.BStr)] out string psResponceURI, out bool pbNoResp, out bool pbUseCred, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetCredentialsData(out Array psaCredData, [MarshalAs(UnmanagedType.BStr)] out string psUserID, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetMessage(out bool pbEndCommand, out bool pbFinal);
		/// <summary>
		/// Several Get methods report pnItemAmount, and GetItemElement, GetMapItemElement and
		/// GetRefLocation each take a short nItemIdx. Item contents are read one index per call
		/// rather than returned as a collection.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetGeneric(out SMLCommandType pGenCom, out short pnCmdid, out bool pbNoResp, out bool pbUseCred, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta, out short pnItemAmount);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetAlert(out short pnCmdid, out AlertType pAType, out short pnUserType, out bool pbNoResp, out bool pbUseCred, out short pnItemAmount);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetExec(out short pnCmdid, out bool pbNoResp, out bool pbUseCred, out short pnItemAmount);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetGetPut(out SMLCommandType pGenCom, out short pnCmdid, out bool pbNoResp, out bool pbUseCred, [MarshalAs(UnmanagedType.BStr)] out string psCmdLang, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta, out short pnItemAmount);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetMap(out short pnCmdid, [MarshalAs(UnmanagedType.BStr)] out string psCmdTargetURI, [MarshalAs(UnmanagedType.BStr)] out string psCmdTargetName, [MarshalAs(UnmanagedType.BStr)] out string psCmdSourceURI, [MarshalAs(UnmanagedType.BStr)] out string psCmdSourceName, out bool pbUseCred, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta, out short pnItemAmount);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetResult(out short pnCmdid, out short pnMsgRef, out short pnCmdRef, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta, [MarshalAs(UnmanagedType.BStr)] out string psCmdTargetRef, [MarshalAs(UnmanagedType.BStr)] out string psCmdSourceRef, out short pnItemAmount);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetSearch(out short pnCmdid, out bool pbNoResp, out bool pbUseCred, [MarshalAs(UnmanagedType.BStr)] out string psCmdTargetURI, [MarshalAs(UnmanagedType.BStr)] out string psCmdTargetName, [MarshalAs(UnmanagedType.BStr)] out string psCmdLang, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta, [MarshalAs(UnmanagedType.BStr)] out string psCmdData, out short pnItemAmount);
		/// <summary>
		/// GetStatus reports two separate counts, pnRefLocAmount and pnItemAmount. They pair by
		/// name with the indexed GetRefLocation and GetItemElement calls. The challenge metadata
		/// comes back as a separate SMLMeta.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetStatus(out short pnCmdid, out short pnMsgRef, out short pnCmdRef, [MarshalAs(UnmanagedType.BStr)] out string psCmdRef, out SMLStatusCode pStatCode, out bool pbUseCred, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIChalMeta, out short pnRefLocAmount, out short pnItemAmount);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetAtomSeq(out SMLCommandType pGenCom, out short pnCmdid, out bool pbNoResp, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetSync(out SMLCommandType pGenCom, out short pnCmdid, out bool pbNoResp, out bool pbUseCred, [MarshalAs(UnmanagedType.BStr)] out string psCmdTargetURI, [MarshalAs(UnmanagedType.BStr)] out string psCmdTargetName, [MarshalAs(UnmanagedType.BStr)] out string psCmdSourceURI, [MarshalAs(UnmanagedType.BStr)] out string psCmdSourceName, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta);
		/// <summary>
		/// A single call returns every field of one item through out parameters, including the raw
		/// data array and optional SMLDevInfo and SMLMeta objects.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetItemElement([In] short nItemIdx, [MarshalAs(UnmanagedType.BStr)] out string psItemTarget, [MarshalAs(UnmanagedType.BStr)] out string psItemTargetName, [MarshalAs(UnmanagedType.BStr)] out string psItemSource, [MarshalAs(UnmanagedType.BStr)] out string psItemSourceName, out SMLIEType pIEType, out Array psaItemData, [MarshalAs(UnmanagedType.Interface)] out SMLDevInfo ppIDevInfo, [MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetMapItemElement([In] short nItemIdx, [MarshalAs(UnmanagedType.BStr)] out string psMITargetURI, [MarshalAs(UnmanagedType.BStr)] out string psMITargetName, [MarshalAs(UnmanagedType.BStr)] out string psMISourceURI, [MarshalAs(UnmanagedType.BStr)] out string psMISourceName);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetRefLocation([In] short nItemIdx, [MarshalAs(UnmanagedType.BStr)] out string psTargetRef, [MarshalAs(UnmanagedType.BStr)] out string psSourceRef);
	}

	/// <summary>
	/// Metadata holder reached through the SMLMeta parameters of ISMLInstanceData, with anchor, EMI
	/// and memory fields plus a bulk list view.
	/// </summary>
	[ComImport, Guid("C48F927D-8400-41E4-8523-4BCD296B2EF2"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), TypeLibType(TypeLibTypeFlags.FOleAutomation)]
	public interface ISMLMeta
	{
		/// <summary>
		/// GetMetaList returns the contents as one array, and GetMetaCount returns a 16-bit count.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		Array GetMetaList();
		[MethodImpl(MethodImplOptions.InternalCall)]
		short GetMetaCount();
		/// <summary>
		/// The last anchor comes back through the out parameter and the other anchor string as the
		/// return value. SetAnchor takes both strings in the opposite arrangement.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
		string GetAnchor([MarshalAs(UnmanagedType.BStr)] out string psLast);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetAnchor([In, MarshalAs(UnmanagedType.BStr)] string sLast, [In, MarshalAs(UnmanagedType.BStr)] string sNext);
		/// <summary>
		/// Each call returns one EMI string by index and reports the total amount in the same call.
		/// A caller can therefore learn the count from the first fetch.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
		string GetEMI([In] short nEMIidx, out short pnEMIAmount);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetEMI([In, MarshalAs(UnmanagedType.BStr)] string sEMI);
		/// <summary>
		/// Free memory is a 32-bit signed int and the free ID count is a short, matching SetMem's
		/// parameter types.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetMem(out bool pbSharedMem, out int plFreeMem, out short pnFreeID);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetMem([In] bool bSharedMem, [In] int lFreeMem, [In] short nFreeID);
		/// <summary>
		/// ClearContent takes no arguments and returns nothing, so callers get no report of what
		/// was removed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ClearContent();
	}

	/// <summary>
	/// Callback interface with the same IUnknown vtable layout. A managed class implementing it
	/// must keep this method order for the native side to reach the right handler.
	/// </summary>
	[ComImport, Guid("46298F52-006B-4017-82C2-F0FE9BFAB51C"), TypeLibType(TypeLibTypeFlags.FOleAutomation), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface ISMLNotify
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		void IncomingPackageNotify([In] ref Array pPackageData);
		/// <summary>
		/// ulSoFar and ulAll arrive as a pair so that progress can be derived from them. For
		/// example, 512 of 2048 is a quarter of the transfer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void DataTransferredNotify([In] SMLOperation SMLWOper, [In] int ulSoFar, [In] int ulAll);
		/// <summary>
		/// The incoming command is delivered as its SMLCommandType plus an SMLInstance interface
		/// pointer, which the handler receives wrapped as a managed object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void IncomingSMLNotify([In] SMLCommandType CommType, [In, MarshalAs(UnmanagedType.Interface)] SMLInstance pISMLI);
		/// <summary>
		/// Free-text notification; the string arrives as a BSTR converted to a managed string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GeneralSMLNotify([In, MarshalAs(UnmanagedType.BStr)] string sTeksti);
		/// <summary>
		/// An error report combines a processing phase, an error kind and the command type
		/// involved.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ErrorInSMLProcessNotify([In] SMLProcessPhase Phace, [In] SMLProcessError ErrType, [In] SMLCommandType CommType);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void StatusNotify([In] SMLOperation SmlOper, [In] SMLState SMLStat);
		/// <summary>
		/// The password is passed in both directions as a BSTR. Whatever string the handler assigns
		/// to psPassword is marshaled back to the native caller in place of the original.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void PasswordNotify([In, Out, MarshalAs(UnmanagedType.BStr)] ref string psPassword);
	}
}

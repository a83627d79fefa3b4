/*
 * Declares managed wrappers for two COM classes and one enum so .NET code can call a native COM
 * component. Creating SMLInstanceClass or SMLMainClass with new starts the COM object registered
 * under that class's Guid. Each extern method has no managed body: the runtime forwards the call
 * to the matching COM interface method on that object, and a failing HRESULT comes back as a
 * COMException. SMLMainClass hands out an SMLInstance reference through CreateSMLInstance and
 * takes one back through InsertSMLCommand, while SMLInstanceClass exposes Get and Set pairs for
 * header, credential, command and item fields. SMLMainClass also raises the events of ISMLNotify
 * and ISMLServerNotify, which reach managed handlers through the _Event interfaces it implements.
 */
namespace CalleTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ComImport with FCanCreate makes this type only a creatable proxy for the COM object.
    /// ClassInterfaceType.None means no class interface is generated, so its methods are reached
    /// only through the listed interfaces. Every string here is marshaled as a BSTR, and every bool
    /// follows the COM interop default of VARIANT_BOOL. GetHeaderData, the first method, returns
    /// all header fields at once through out parameters, including an SMLMeta reference that is
    /// null when the native side returns none.
    /// </summary>
    [ComImport, Guid("967B09A5-7B9A-46D6-9104-096A1370B873"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class SMLInstanceClass : ISMLInstance, SMLInstance, ISMLInstanceData
    {
        
        // methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetHeaderData([MarshalAs(UnmanagedType.BStr), Out] out string psTargetURI, [MarshalAs(UnmanagedType.BStr), Out] out string psTargetName, [MarshalAs(UnmanagedType.BStr), Out] out string psSourceURI, [MarshalAs(UnmanagedType.BStr), Out] out string psSourceName, [MarshalAs(UnmanagedType.BStr), Out] out string psResponceURI, [Out] out bool pbNoResp, [Out] out bool pbUseCred, [MarshalAs(UnmanagedType.Interface), Out] out SMLMeta ppIMeta);
        /// <summary>
        /// The SMLMeta argument is a ref marked only [In]. It reaches the native side by reference,
        /// but an object the callee stores back into it is not copied to the caller's variable.
        /// Most Set methods below mark theirs [In, Out] and do see such a replacement.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetHeaderData([In, MarshalAs(UnmanagedType.BStr)] string sTargetURI, [In, MarshalAs(UnmanagedType.BStr)] string sTargetName, [In, MarshalAs(UnmanagedType.BStr)] string sSourceURI, [In, MarshalAs(UnmanagedType.BStr)] string sSourceName, [In, MarshalAs(UnmanagedType.BStr)] string sResponceURI, [In] bool bNoResp, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
        /// <summary>
        /// The credential data comes back as a System.Array with no MarshalAs attribute, so the
        /// interop default for Array sets its element type. Callers should check the element type
        /// rather than assume one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetCredentialsData([Out] out Array psaCredData, [Out, MarshalAs(UnmanagedType.BStr)] out string psUserID, [Out, MarshalAs(UnmanagedType.Interface)] out SMLMeta ppIMeta);
        /// <summary>
        /// psaCredData is ref [In], so the array goes to the native side but is not copied back.
        /// ppIMeta is [In, Out] and can come back as a different object or null.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetCredentialsData([In] ref Array psaCredData, [In, MarshalAs(UnmanagedType.BStr)] string sUserID, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
        /// <summary>
        /// Takes a single SMLWClearLevel by value and returns nothing. A failure shows up only as
        /// the exception raised for a failing HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ClearContent([In] SMLWClearLevel ClearLevel);
        /// <summary>
        /// GetMessage reports the two message flags through out parameters. SetMessage, next, takes
        /// the same pair by value in the same order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetMessage([Out] out bool pbEndCommand, [Out] out bool pbFinal);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetMessage([In] bool bEndCommand, [In] bool bFinal);
        /// <summary>
        /// Command ids here are 16-bit shorts, so only values from -32768 to 32767 fit.
        /// pnItemAmount is also a short, the same width as the nItemIdx that GetItemElement takes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetGeneric([Out] out SMLCommandType pGenCom, [Out] out short pnCmdid, [Out] out bool pbNoResp, [Out] out bool pbUseCred, [MarshalAs(UnmanagedType.Interface), Out] out SMLMeta ppIMeta, [Out] out short pnItemAmount);
        /// <summary>
        /// The setter takes the same leading fields as GetGeneric but has no item-count parameter.
        /// ppIMeta is [In, Out], so the native side may replace the reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetGeneric([In] SMLCommandType GenCom, [In] short nCmdid, [In] bool bNoResp, [In] bool bUseCred, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
        /// <summary>
        /// AlertType comes back as an enum, but the user type is a plain short, so any 16-bit value
        /// can appear.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetAlert([Out] out short pnCmdid, [Out] out AlertType pAType, [Out] out short pnUserType, [Out] out bool pbNoResp, [Out] out bool pbUseCred, [Out] out short pnItemAmount);
        /// <summary>
        /// Unlike most setters, it takes no SMLMeta argument, so nothing comes back through its
        /// parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetAlert([In] short nCmdid, [In] AlertType AType, [In] short nUserType, [In] bool bNoResp, [In] bool bUseCred);
        /// <summary>
        /// Returns only the id, the two flags and the item count, with no SMLMeta reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetExec([Out] out short pnCmdid, [Out] out bool pbNoResp, [Out] out bool pbUseCred, [Out] out short pnItemAmount);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetExec([In] short nCmdid, [In] bool bNoResp, [In] bool bUseCred);
        /// <summary>
        /// The SMLCommandType argument lets one Get/Set pair serve more than one command kind.
        /// psCmdLang is null when the native side returns a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetGetPut([Out] out SMLCommandType pGenCom, [Out] out short pnCmdid, [Out] out bool pbNoResp, [Out] out bool pbUseCred, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdLang, [MarshalAs(UnmanagedType.Interface), Out] out SMLMeta ppIMeta, [Out] out short pnItemAmount);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetGetPut([In] SMLCommandType GenCom, [In] short nCmdid, [In] bool bNoResp, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.BStr)] string sCmdLang, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
        /// <summary>
        /// Returns no pbNoResp flag, unlike GetGeneric and GetSync. SetMap below likewise takes
        /// only bUseCred.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetMap([Out] out short pnCmdid, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdTargetURI, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdTargetName, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdSourceURI, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdSourceName, [Out] out bool pbUseCred, [MarshalAs(UnmanagedType.Interface), Out] out SMLMeta ppIMeta, [Out] out short pnItemAmount);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetMap([In] short nCmdid, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetURI, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetName, [In, MarshalAs(UnmanagedType.BStr)] string sCmdSourceURI, [In, MarshalAs(UnmanagedType.BStr)] string sCmdSourceName, [In] bool bUseCred, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
        /// <summary>
        /// pnMsgRef and pnCmdRef are shorts returned beside the result's own pnCmdid. The target
        /// and source references come back as strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetResult([Out] out short pnCmdid, [Out] out short pnMsgRef, [Out] out short pnCmdRef, [MarshalAs(UnmanagedType.Interface), Out] out SMLMeta ppIMeta, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdTargetRef, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdSourceRef, [Out] out short pnItemAmount);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetSearch([Out] out short pnCmdid, [Out] out bool pbNoResp, [Out] out bool pbUseCred, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdTargetURI, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdTargetName, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdLang, [MarshalAs(UnmanagedType.Interface), Out] out SMLMeta ppIMeta, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdData, [Out] out short pnItemAmount);
        /// <summary>
        /// pnRefLocAmount is a second short count beside pnItemAmount. GetRefLocation, at the end
        /// of the class, takes a short index of the same width. The meta reference here is named
        /// ppIChalMeta, as in SetStatus.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetStatus([Out] out short pnCmdid, [Out] out short pnMsgRef, [Out] out short pnCmdRef, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdRef, [Out] out SMLStatusCode pStatCode, [Out] out bool pbUseCred, [MarshalAs(UnmanagedType.Interface), Out] out SMLMeta ppIChalMeta, [Out] out short pnRefLocAmount, [Out] out short pnItemAmount);
        /// <summary>
        /// Returns neither pbUseCred nor an item count, unlike GetGeneric.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetAtomSeq([Out] out SMLCommandType pGenCom, [Out] out short pnCmdid, [Out] out bool pbNoResp, [MarshalAs(UnmanagedType.Interface), Out] out SMLMeta ppIMeta);
        /// <summary>
        /// Carries target and source URI and name strings but no item count.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetSync([Out] out SMLCommandType pGenCom, [Out] out short pnCmdid, [Out] out bool pbNoResp, [Out] out bool pbUseCred, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdTargetURI, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdTargetName, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdSourceURI, [MarshalAs(UnmanagedType.BStr), Out] out string psCmdSourceName, [MarshalAs(UnmanagedType.Interface), Out] out SMLMeta ppIMeta);
        /// <summary>
        /// Has no item-count parameter. ppIMeta is [In, Out], so the reference may differ after the
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetResult([In] short nCmdid, [In] short nMsgRef, [In] short nCmdRef, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetRef, [In, MarshalAs(UnmanagedType.BStr)] string sCmdSourceRef, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetSearch([In] short nCmdid, [In] bool bNoResp, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetURI, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetName, [In, MarshalAs(UnmanagedType.BStr)] string sCmdLang, [In, MarshalAs(UnmanagedType.BStr)] string sCmdData, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
        /// <summary>
        /// StatCode is passed by value as SMLStatusCode, and ppIChalMeta is [In, Out].
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetStatus([In] short nCmdid, [In] short nMsgRef, [In] short nCmdRef, [In, MarshalAs(UnmanagedType.BStr)] string sCmdRef, [In] SMLStatusCode StatCode, [In] bool bUseCred, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIChalMeta);
        /// <summary>
        /// bEndCommand sits between GenCom and nCmdid, which differs from GetAtomSeq's order. The
        /// COM signature fixes this order, so positional arguments must follow it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetAtomSeq([In] SMLCommandType GenCom, [In] bool bEndCommand, [In] short nCmdid, [In] bool bNoResp, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
        /// <summary>
        /// Begins with bEndCommand, which GetSync has no out parameter for.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetSync([In] bool bEndCommand, [In] short nCmdid, [In] bool bNoResp, [In] bool bUseCred, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetURI, [In, MarshalAs(UnmanagedType.BStr)] string sCmdTargetName, [In, MarshalAs(UnmanagedType.BStr)] string sCmdSourceURI, [In, MarshalAs(UnmanagedType.BStr)] string sCmdSourceName, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
        /// <summary>
        /// psaItemData is [In] ref, so it goes to the native side only. pIDevInfo and ppIMeta are
        /// [In, Out], so either reference may be different or null after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetItemElement([In, MarshalAs(UnmanagedType.BStr)] string sItemTarget, [In, MarshalAs(UnmanagedType.BStr)] string sItemTargetName, [In, MarshalAs(UnmanagedType.BStr)] string sItemSource, [In, MarshalAs(UnmanagedType.BStr)] string sItemSourceName, [In] SMLIEType IEType, [In] ref Array psaItemData, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLDevInfo pIDevInfo, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLMeta ppIMeta);
        /// <summary>
        /// nItemIdx is the only input. Every other argument is out, including the data Array and
        /// two interface references that are null when the native side returns none.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetItemElement([In] short nItemIdx, [MarshalAs(UnmanagedType.BStr), Out] out string psItemTarget, [MarshalAs(UnmanagedType.BStr), Out] out string psItemTargetName, [MarshalAs(UnmanagedType.BStr), Out] out string psItemSource, [MarshalAs(UnmanagedType.BStr), Out] out string psItemSourceName, [Out] out SMLIEType pIEType, [Out] out Array psaItemData, [MarshalAs(UnmanagedType.Interface), Out] out SMLDevInfo ppIDevInfo, [MarshalAs(UnmanagedType.Interface), Out] out SMLMeta ppIMeta);
        /// <summary>
        /// Takes four strings and no index. GetMapItemElement below reads entries back by a short
        /// index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetMapItemElement([In, MarshalAs(UnmanagedType.BStr)] string sMITargetURI, [In, MarshalAs(UnmanagedType.BStr)] string sMITargetName, [In, MarshalAs(UnmanagedType.BStr)] string sMISourceURI, [In, MarshalAs(UnmanagedType.BStr)] string sMISourceName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetMapItemElement([In] short nItemIdx, [MarshalAs(UnmanagedType.BStr), Out] out string psMITargetURI, [MarshalAs(UnmanagedType.BStr), Out] out string psMITargetName, [MarshalAs(UnmanagedType.BStr), Out] out string psMISourceURI, [MarshalAs(UnmanagedType.BStr), Out] out string psMISourceName);
        /// <summary>
        /// Takes a target and source reference pair with no index. GetRefLocation reads pairs back
        /// by a short nItemIdx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetRefLocation([In, MarshalAs(UnmanagedType.BStr)] string sTargetRef, [In, MarshalAs(UnmanagedType.BStr)] string sSourceRef);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetRefLocation([In] short nItemIdx, [MarshalAs(UnmanagedType.BStr), Out] out string psTargetRef, [MarshalAs(UnmanagedType.BStr), Out] out string psSourceRef);
    }
    
    [ComImport, Guid("5DB72D92-D066-4D93-884B-59900B89F335"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("CalleTro.ISMLNotify\0CalleTro.ISMLServerNotify\0\0")]
    public partial class SMLMainClass : ISMLMain, SMLMain, ISMLNotify_Event, ISLConnection, ISMLToolkit, ISMLServerNotify_Event
    {
        
        // methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PutPackage([In] ref Array psaPackage, [In] XMLEncodingType SyncType, [In] bool bFinal);
        /// <summary>
        /// CreateHTTPConnection has a matching parameterless ReleaseHTTPConnection, so a release
        /// names no connection and acts only on this object. The OBEX pair below works the same
        /// way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CreateHTTPConnection([In, MarshalAs(UnmanagedType.BStr)] string sHTTPAddress, [In, MarshalAs(UnmanagedType.BStr)] string sUserName, [In, MarshalAs(UnmanagedType.BStr)] string sPassword, [In, MarshalAs(UnmanagedType.BStr)] string sProxyAddress);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ReleaseHTTPConnection();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CreateOBEXConnection([In, MarshalAs(UnmanagedType.BStr)] string sPINCode, [In] bool bReqAuth);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ReleaseOBEXConnection();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Abort();
        /// <summary>
        /// pIDataStream is marshaled as IUnknown, so any COM-visible object can be passed. The
        /// interface the native side then queries for is not fixed by this signature.
        /// RemoveConnection takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetConnection([In, MarshalAs(UnmanagedType.IUnknown)] object pIDataStream);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RemoveConnection();
        /// <summary>
        /// ComAliasName only records the type-library alias of each enum and does not change
        /// marshaling. The version and service info come back as BSTR strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetServiceInfo([ComAliasName("CalleTro.SLConn_ServType"), Out] out SLConn_ServType peServType, [ComAliasName("CalleTro.SLConn_ConnType"), Out] out SLConn_ConnType peConnType, [MarshalAs(UnmanagedType.BStr), Out] out string pstrVersion, [MarshalAs(UnmanagedType.BStr), Out] out string pstrServInfo);
        /// <summary>
        /// pIServer is marshaled as IUnknown, like SetConnection's stream. StopServerMode takes no
        /// arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void StartServerMode([In, ComAliasName("CalleTro.SLConn_ServerType")] SLConn_ServerType eServerType, [In, MarshalAs(UnmanagedType.IUnknown)] object pIServer);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void StopServerMode();
        /// <summary>
        /// ppISMLI is [In, Out] ref, so the created instance comes back in the caller's variable.
        /// lInstSize is a 32-bit int, while command ids on SMLInstanceClass are 16-bit shorts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CreateSMLInstance([In, MarshalAs(UnmanagedType.BStr)] string sInstName, [In] int lInstSize, [In] XMLEncodingType XMLEncType, [In, Out, MarshalAs(UnmanagedType.Interface)] ref SMLInstance ppISMLI);
        /// <summary>
        /// Takes the SMLInstance by value. This is the same interface type that CreateSMLInstance
        /// returns and that SMLInstanceClass implements.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void InsertSMLCommand([In, MarshalAs(UnmanagedType.Interface)] SMLInstance pISMLI);
        /// <summary>
        /// Takes only a bFinal flag, like the bFinal argument of PutPackage.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ProcessSMLMessage([In] bool bFinal);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ReleaseSMLInstance();
    }

    /// <summary>
    /// The Guid gives the enum a fixed type-library identity. The int base makes each value 32-bit
    /// when marshaled.
    /// </summary>
    [Guid("D4311856-2C34-4B2C-A22D-2CE7E784E75C")]
    public enum SMLMediaType : int
    {
        /// <summary>
        /// 0 is also default(SMLMediaType), so an unset field of this type reads as SMLW_MED_UNDEF.
        /// </summary>
        SMLW_MED_UNDEF = 0,
        /// <summary>
        /// The remaining members take consecutive explicit values from 1 to 4, so the stored
        /// numbers do not depend on member order.
        /// </summary>
        SMLW_MED_BT = 1,
        SMLW_MED_IRDA = 2,
        SMLW_MED_RS = 3,
        SMLW_MED_USB = 4,
    }
}

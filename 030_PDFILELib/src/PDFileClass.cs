/*
 * Declares a COM-creatable class whose 45 methods have no managed bodies. Each is extern and
 * InternalCall with runtime code type, so the runtime forwards every call to the unmanaged object
 * registered under the class Guid. The class holds no managed fields: all state lives in the COM
 * object behind the runtime callable wrapper, and this declaration only fixes each member's
 * dispatch id and marshaling. Strings cross the boundary as BSTRs in both directions, int and
 * short values go by value, and bool values use the default COM VARIANT_BOOL conversion. No call
 * order is enforced on the managed side; any sequencing rules belong to the COM implementation.
 */
using System;
using System.Runtime.InteropServices;

namespace PDFILELib
{
	#region PDFile CoClass
	/// <summary>
	/// ComImport makes `new PDFileClass()` create the COM object for the CLSID in the Guid
	/// attribute instead of running managed construction. ClassInterfaceType.None stops the runtime
	/// from generating a class interface, so callers reach the members through the listed
	/// interfaces. The ComSourceInterfaces string is a null-separated list of event interface names
	/// ended by a double null, here naming one interface. The type-library flags mark the class as
	/// creatable and as a control.
	/// </summary>
	[ComImport]
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	[ComSourceInterfacesAttribute("PDFILELib._DPDFileEvents\0\0")]
	[Guid("F8B83F04-5AD7-11D1-9F48-0060972CE413")]
	[TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	public class PDFileClass: _DPDFile, PDFile, _DPDFileEvents_Event
	{
		/// <summary>
		/// Dispatch ids run consecutively from 1 to 45 and identify each member to IDispatch, so
		/// changing one makes it refer to a different member of the COM object. PreserveSig keeps
		/// each signature exactly as declared. Here the string argument becomes a BSTR for the
		/// call, and the returned BSTR is converted back to a managed string, with a null BSTR
		/// arriving as null.
		/// </summary>
		[DispId(1)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetFormatType([MarshalAs(UnmanagedType.BStr)]string lpszDocID);
		
		/// <summary>
		/// Both strings go across as BSTRs, and the native VARIANT_BOOL result is converted to a
		/// managed true or false.
		/// </summary>
		[DispId(2)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool RetrieveDoc([MarshalAs(UnmanagedType.BStr)]string lpszDocID, [MarshalAs(UnmanagedType.BStr)]string lpszTarget);
		
		/// <summary>
		/// Takes no arguments; the whole result is the BSTR the COM object returns, converted to a
		/// managed string.
		/// </summary>
		[DispId(3)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string SelectDocument();
		
		/// <summary>
		/// Parameterless and string-returning like SelectDocument; anything the native side decides
		/// reaches managed code only through this returned string.
		/// </summary>
		[DispId(4)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string SelectFolder();
		
		/// <summary>
		/// The call and its returned string pass through with no managed checks, so a null or empty
		/// result must be handled by the caller.
		/// </summary>
		[DispId(5)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string SelectCompound();
		
		/// <summary>
		/// Mixes a BSTR with a plain 32-bit int; the int crosses unchanged, with no handle wrapping
		/// or lifetime management by the runtime.
		/// </summary>
		[DispId(6)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string SaveCompound([MarshalAs(UnmanagedType.BStr)]string lpszDocID, int hFile);
		
		/// <summary>
		/// Returns the native 32-bit int as declared, with no managed range check.
		/// </summary>
		[DispId(7)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual int OpenCompound([MarshalAs(UnmanagedType.BStr)]string lpszDocID);
		
		/// <summary>
		/// Each call crosses into the COM object; nothing is cached here, so repeated calls are
		/// separate native calls.
		/// </summary>
		[DispId(8)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetCompoundVariable();
		
		/// <summary>
		/// Same shape as GetCompoundVariable: a fresh native call each time, with the BSTR result
		/// converted to a managed string.
		/// </summary>
		[DispId(9)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetDocVariable();
		
		/// <summary>
		/// One BSTR in and one out; passing null sends a null BSTR, and how that is treated is
		/// decided on the native side.
		/// </summary>
		[DispId(10)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetMockData([MarshalAs(UnmanagedType.BStr)]string lpszVariable);
		
		/// <summary>
		/// The two strings are matched to the native parameters by position, not by name, so
		/// swapping them goes unnoticed on the managed side.
		/// </summary>
		[DispId(11)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string AddDocToFolder([MarshalAs(UnmanagedType.BStr)]string lpszFoldID, [MarshalAs(UnmanagedType.BStr)]string lpszSource);
		
		/// <summary>
		/// Two string arguments and a string result, all marshaled as BSTRs; the returned managed
		/// string is built from the native BSTR.
		/// </summary>
		[DispId(12)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string ResolveVariable([MarshalAs(UnmanagedType.BStr)]string lpszDocID, [MarshalAs(UnmanagedType.BStr)]string lpszVar);
		
		/// <summary>
		/// No arguments; since this class keeps no state of its own, the value comes entirely from
		/// the COM object.
		/// </summary>
		[DispId(13)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetServerID();
		
		/// <summary>
		/// Same parameter shape as RetrieveDoc, two BSTRs in and a bool out, but dispatch id 14
		/// makes it a distinct native member.
		/// </summary>
		[DispId(14)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool RetrievePDFRendition([MarshalAs(UnmanagedType.BStr)]string lpszDocID, [MarshalAs(UnmanagedType.BStr)]string lpszTarget);
		
		/// <summary>
		/// A null BSTR result arrives as a null managed string, so callers should test for it
		/// before using the value.
		/// </summary>
		[DispId(15)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetPDFRenditionLocation([MarshalAs(UnmanagedType.BStr)]string lpszDocID);
		
		/// <summary>
		/// The answer is read from the COM object on every call, with nothing cached in this class.
		/// </summary>
		[DispId(16)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool HasCurrentPDFRendition([MarshalAs(UnmanagedType.BStr)]string lpszDocID);
		
		/// <summary>
		/// Parameterless string getter; as with GetServerID, the value lives inside the COM object.
		/// </summary>
		[DispId(17)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetUserID();
		
		/// <summary>
		/// Three BSTRs then a bool, in that order; default COM marshaling passes the bool as a
		/// VARIANT_BOOL, not as a four-byte Win32 BOOL.
		/// </summary>
		[DispId(18)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool PostProcessJob([MarshalAs(UnmanagedType.BStr)]string lpszJobID, [MarshalAs(UnmanagedType.BStr)]string lpszDocID, [MarshalAs(UnmanagedType.BStr)]string lpszPubLocation, bool bAddRend);
		
		/// <summary>
		/// Single BSTR in, bool out; the result is the converted native VARIANT_BOOL.
		/// </summary>
		[DispId(19)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool DeleteDoc([MarshalAs(UnmanagedType.BStr)]string lpszDocID);
		
		/// <summary>
		/// The native 32-bit int is returned as is; zero or negative values reach the caller
		/// unchanged.
		/// </summary>
		[DispId(20)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual int GetJobsInQueue([MarshalAs(UnmanagedType.BStr)]string lpszServerID);
		
		/// <summary>
		/// Same single-string, bool-returning shape as DeleteDoc, distinguished only by dispatch id
		/// 21.
		/// </summary>
		[DispId(21)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool DeleteJob([MarshalAs(UnmanagedType.BStr)]string lpszJobID);
		
		/// <summary>
		/// Each of the three argument strings is converted to its own BSTR for the duration of the
		/// call.
		/// </summary>
		[DispId(22)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetNextCompletedJob([MarshalAs(UnmanagedType.BStr)]string lpszServer, [MarshalAs(UnmanagedType.BStr)]string lpszUser, [MarshalAs(UnmanagedType.BStr)]string lpszTarget);
		
		/// <summary>
		/// Two BSTRs in and one out; the argument order is fixed by the native member behind
		/// dispatch id 23.
		/// </summary>
		[DispId(23)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string FindDocByName([MarshalAs(UnmanagedType.BStr)]string lpszFolderID, [MarshalAs(UnmanagedType.BStr)]string lpszDocName);
		
		/// <summary>
		/// Shares its exact signature with CheckIn below; only the dispatch id, 24 here and 25
		/// there, tells the COM object which member runs.
		/// </summary>
		[DispId(24)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool CheckOut([MarshalAs(UnmanagedType.BStr)]string lpszDocID, [MarshalAs(UnmanagedType.BStr)]string lpszTarget);
		
		/// <summary>
		/// Two strings in and a bool out, under dispatch id 25.
		/// </summary>
		[DispId(25)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool CheckIn([MarshalAs(UnmanagedType.BStr)]string lpszDocID, [MarshalAs(UnmanagedType.BStr)]string lpszTarget);
		
		/// <summary>
		/// Takes only the id string, unlike the two-argument CheckOut and CheckIn before it.
		/// </summary>
		[DispId(26)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool CancelCheckOut([MarshalAs(UnmanagedType.BStr)]string lpszDocID);
		
		/// <summary>
		/// Parameterless; no managed value is reused between calls, so each result is whatever the
		/// COM object returns at that moment.
		/// </summary>
		[DispId(27)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetNewCompoundID();
		
		/// <summary>
		/// Returns a plain int with no arguments; how to read the value is defined by the COM
		/// object, not by this declaration.
		/// </summary>
		[DispId(28)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual int SelectMultiple();
		
		/// <summary>
		/// One BSTR in and one BSTR out, under dispatch id 29.
		/// </summary>
		[DispId(29)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string BuildODMAID([MarshalAs(UnmanagedType.BStr)]string lpszSource);
		
		/// <summary>
		/// An id string goes in as a BSTR, and the BSTR result comes back as a managed string.
		/// </summary>
		[DispId(30)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetName([MarshalAs(UnmanagedType.BStr)]string lpszDocID);
		
		/// <summary>
		/// Same one-in, one-out string shape as GetName and GetLocationPlusName; only the dispatch
		/// id selects the native member.
		/// </summary>
		[DispId(31)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetLocation([MarshalAs(UnmanagedType.BStr)]string lpszID);
		
		/// <summary>
		/// Dispatch id 32; its signature matches GetLocation above.
		/// </summary>
		[DispId(32)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetLocationPlusName([MarshalAs(UnmanagedType.BStr)]string lpszID);
		
		/// <summary>
		/// Two BSTRs in and one out; unlike GetNextCompletedJob, it has no user argument.
		/// </summary>
		[DispId(33)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetNextJob([MarshalAs(UnmanagedType.BStr)]string lpszServer, [MarshalAs(UnmanagedType.BStr)]string lpszTarget);
		
		/// <summary>
		/// Four BSTRs in and a 32-bit int out; each string is marshaled separately, in declaration
		/// order.
		/// </summary>
		[DispId(34)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual int AddJob([MarshalAs(UnmanagedType.BStr)]string lpszServer, [MarshalAs(UnmanagedType.BStr)]string lpszUser, [MarshalAs(UnmanagedType.BStr)]string lpszDocID, [MarshalAs(UnmanagedType.BStr)]string lpszSource);
		
		/// <summary>
		/// Two BSTRs in and one out, under dispatch id 35.
		/// </summary>
		[DispId(35)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string AddPDFRendition([MarshalAs(UnmanagedType.BStr)]string lpszDocID, [MarshalAs(UnmanagedType.BStr)]string lpszSource);
		
		/// <summary>
		/// Four positional strings, more than any other string-returning method here except
		/// FinishJob.
		/// </summary>
		[DispId(36)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string AddDocToWatchedFolder([MarshalAs(UnmanagedType.BStr)]string lpszInFoldID, [MarshalAs(UnmanagedType.BStr)]string lpszOutFoldID, [MarshalAs(UnmanagedType.BStr)]string lpszDocID, [MarshalAs(UnmanagedType.BStr)]string lpszSource);
		
		/// <summary>
		/// A BSTR plus a bool flag; the bool goes across as a VARIANT_BOOL, and the int result is
		/// returned unchanged.
		/// </summary>
		[DispId(37)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual int GetDocsInFolder([MarshalAs(UnmanagedType.BStr)]string lpszFoldID, bool bSubFolders);
		
		/// <summary>
		/// The only method here that returns a 16-bit short; the native value is passed back
		/// unchanged.
		/// </summary>
		[DispId(38)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual short GetClipFormat();
		
		/// <summary>
		/// Takes two value arguments and no strings; the int is copied as 32 bits, and the runtime
		/// does nothing with whatever it refers to.
		/// </summary>
		[DispId(39)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual int OnDrop(int lGlobal, bool bSubFolders);
		
		/// <summary>
		/// One BSTR in and one out, the same shape as GetWatchedJob below under a different
		/// dispatch id.
		/// </summary>
		[DispId(40)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetRenditionJob([MarshalAs(UnmanagedType.BStr)]string lpszFolderID);
		
		/// <summary>
		/// Dispatch id 41; the returned BSTR is converted to a managed string.
		/// </summary>
		[DispId(41)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string GetWatchedJob([MarshalAs(UnmanagedType.BStr)]string lpszFolderID);
		
		/// <summary>
		/// Int and bool in, int out; as with OnDrop, the int argument is passed as a plain 32-bit
		/// value.
		/// </summary>
		[DispId(42)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual int GetVariableNames(int hGlobal, bool bSentIDs);
		
		/// <summary>
		/// The largest signature here: seven BSTRs and a bool, passed in declaration order. A
		/// misplaced string is not caught by the marshaler, because all seven share one type.
		/// </summary>
		[DispId(43)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string FinishJob([MarshalAs(UnmanagedType.BStr)]string lpszServer, [MarshalAs(UnmanagedType.BStr)]string lpszUser, [MarshalAs(UnmanagedType.BStr)]string lpszJobID, [MarshalAs(UnmanagedType.BStr)]string lpszDocID, [MarshalAs(UnmanagedType.BStr)]string lpszJobPath, [MarshalAs(UnmanagedType.BStr)]string lpszPDFPath, [MarshalAs(UnmanagedType.BStr)]string lpszFolderID, bool bAddRend);
		
		/// <summary>
		/// Single BSTR in, bool out, with the VARIANT_BOOL result converted to true or false.
		/// </summary>
		[DispId(44)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool ValidateServer([MarshalAs(UnmanagedType.BStr)]string lpszServerID);
		
		/// <summary>
		/// Dispatch id 45 takes a BSTR and a 32-bit int by value; the int goes across unchecked, so
		/// zero or negative values are passed as given.
		/// </summary>
		[DispId(45)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
		public extern virtual bool DeleteOldDocs([MarshalAs(UnmanagedType.BStr)]string lpszFolderID, int lDays);
	}
	#endregion
}

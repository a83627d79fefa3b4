/*
 * Declares a managed view of a COM automation interface so .NET code can call an external server.
 * Its members pass document, folder, job and server identifiers as strings and return strings,
 * flags or integers. Each member carries a DispId, and calls are routed by that number through
 * IDispatch, not by the member's position in the interface. The DispIds must therefore match the
 * server's type library. Strings cross the boundary as BSTRs that the runtime allocates and frees
 * on each call. The interface has no implementation here; it is used by casting a COM object that
 * answers this interface's GUID.
 */
namespace PDFILELib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    /// <summary>
    /// The Guid is the interface ID the runtime asks the COM object for. If the object does not
    /// answer it, the cast to this interface fails with an InvalidCastException.
    /// InterfaceIsIDispatch sends every call through IDispatch.Invoke. The TypeLibType flags only
    /// mirror the type library entry and do not change how calls are made.
    /// </summary>
    [ComImport]
    [Guid("F8B83F02-5AD7-11D1-9F48-0060972CE413")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DPDFile
    {
        /// <summary>
        /// Every member repeats these MethodImpl flags. The runtime supplies the call stub, so no
        /// member has a body. The BStr attributes on the return value and the argument make both
        /// travel as BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1)]
        string GetFormatType([MarshalAs(UnmanagedType.BStr)] string lpszDocID);
        /// <summary>
        /// A bool result arrives as a plain true or false. The interface carries no error text with
        /// it, so a false tells the caller nothing more.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        bool RetrieveDoc([MarshalAs(UnmanagedType.BStr)] string lpszDocID, [MarshalAs(UnmanagedType.BStr)] string lpszTarget);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(3)]
        string SelectDocument();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(4)]
        string SelectFolder();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(5)]
        string SelectCompound();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(6)]
        string SaveCompound([MarshalAs(UnmanagedType.BStr)] string lpszDocID, int hFile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        int OpenCompound([MarshalAs(UnmanagedType.BStr)] string lpszDocID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(8)]
        string GetCompoundVariable();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(9)]
        string GetDocVariable();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(10)]
        string GetMockData([MarshalAs(UnmanagedType.BStr)] string lpszVariable);
        /// <summary>
        /// Arguments go to Invoke in the order declared, not by name. Swapping lpszFoldID and
        /// lpszSource here, or the arguments of any other member, would send each value into the
        /// wrong server parameter without any error.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(11)]
        string AddDocToFolder([MarshalAs(UnmanagedType.BStr)] string lpszFoldID, [MarshalAs(UnmanagedType.BStr)] string lpszSource);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(12)]
        string ResolveVariable([MarshalAs(UnmanagedType.BStr)] string lpszDocID, [MarshalAs(UnmanagedType.BStr)] string lpszVar);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(13)]
        string GetServerID();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        bool RetrievePDFRendition([MarshalAs(UnmanagedType.BStr)] string lpszDocID, [MarshalAs(UnmanagedType.BStr)] string lpszTarget);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(15)]
        string GetPDFRenditionLocation([MarshalAs(UnmanagedType.BStr)] string lpszDocID);
        /// <summary>
        /// From here the DispIds switch to hexadecimal, so 0x10 is 16 and follows 15 directly.
        /// Across the whole interface they run from 1 to 0x2d (45) with none skipped, one per
        /// member. A new member would take 46, and reusing a number would make two members call the
        /// same server method.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10)]
        bool HasCurrentPDFRendition([MarshalAs(UnmanagedType.BStr)] string lpszDocID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x11)]
        string GetUserID();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x12)]
        bool PostProcessJob([MarshalAs(UnmanagedType.BStr)] string lpszJobID, [MarshalAs(UnmanagedType.BStr)] string lpszDocID, [MarshalAs(UnmanagedType.BStr)] string lpszPubLocation, bool bAddRend);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x13)]
        bool DeleteDoc([MarshalAs(UnmanagedType.BStr)] string lpszDocID);
        /// <summary>
        /// The decimal 20 sits between 0x13 (19) and 0x15 (21). Decimal and hex literals are mixed,
        /// but the sequence stays unbroken, and the same holds for 30 and 40 further down.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(20)]
        int GetJobsInQueue([MarshalAs(UnmanagedType.BStr)] string lpszServerID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x15)]
        bool DeleteJob([MarshalAs(UnmanagedType.BStr)] string lpszJobID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x16)]
        string GetNextCompletedJob([MarshalAs(UnmanagedType.BStr)] string lpszServer, [MarshalAs(UnmanagedType.BStr)] string lpszUser, [MarshalAs(UnmanagedType.BStr)] string lpszTarget);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x17)]
        string FindDocByName([MarshalAs(UnmanagedType.BStr)] string lpszFolderID, [MarshalAs(UnmanagedType.BStr)] string lpszDocName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x18)]
        bool CheckOut([MarshalAs(UnmanagedType.BStr)] string lpszDocID, [MarshalAs(UnmanagedType.BStr)] string lpszTarget);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x19)]
        bool CheckIn([MarshalAs(UnmanagedType.BStr)] string lpszDocID, [MarshalAs(UnmanagedType.BStr)] string lpszTarget);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1a)]
        bool CancelCheckOut([MarshalAs(UnmanagedType.BStr)] string lpszDocID);
        /// <summary>
        /// Attribute order differs here and in several later members. C# applies attributes the
        /// same way in any order, so this has no effect on the call.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x1b)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string GetNewCompoundID();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1c)]
        int SelectMultiple();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1d)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string BuildODMAID([MarshalAs(UnmanagedType.BStr)] string lpszSource);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(30)]
        string GetName([MarshalAs(UnmanagedType.BStr)] string lpszDocID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x1f)]
        string GetLocation([MarshalAs(UnmanagedType.BStr)] string lpszID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetLocationPlusName([MarshalAs(UnmanagedType.BStr)] string lpszID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x21)]
        string GetNextJob([MarshalAs(UnmanagedType.BStr)] string lpszServer, [MarshalAs(UnmanagedType.BStr)] string lpszTarget);
        /// <summary>
        /// AddJob, like GetJobsInQueue and GetDocsInFolder, returns an int rather than a BSTR. The
        /// number comes back unchanged, and its meaning is set only by the server.
        /// </summary>
        [DispId(0x22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int AddJob([MarshalAs(UnmanagedType.BStr)] string lpszServer, [MarshalAs(UnmanagedType.BStr)] string lpszUser, [MarshalAs(UnmanagedType.BStr)] string lpszDocID, [MarshalAs(UnmanagedType.BStr)] string lpszSource);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x23)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AddPDFRendition([MarshalAs(UnmanagedType.BStr)] string lpszDocID, [MarshalAs(UnmanagedType.BStr)] string lpszSource);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x24)]
        string AddDocToWatchedFolder([MarshalAs(UnmanagedType.BStr)] string lpszInFoldID, [MarshalAs(UnmanagedType.BStr)] string lpszOutFoldID, [MarshalAs(UnmanagedType.BStr)] string lpszDocID, [MarshalAs(UnmanagedType.BStr)] string lpszSource);
        [DispId(0x25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetDocsInFolder([MarshalAs(UnmanagedType.BStr)] string lpszFoldID, bool bSubFolders);
        /// <summary>
        /// The result is a signed 16-bit short, so any value from 0x8000 upward arrives negative.
        /// For example, 0xC001 reads as -16383, and masking it with 0xFFFF gives back 49153.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x26)]
        short GetClipFormat();
        /// <summary>
        /// lGlobal is passed as a 32-bit int. OnDrop, and GetVariableNames below with hGlobal, hand
        /// the server only a number. Nothing on the managed side checks or converts that value.
        /// </summary>
        [DispId(0x27)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int OnDrop(int lGlobal, bool bSubFolders);
        [DispId(40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetRenditionJob([MarshalAs(UnmanagedType.BStr)] string lpszFolderID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x29)]
        string GetWatchedJob([MarshalAs(UnmanagedType.BStr)] string lpszFolderID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2a)]
        int GetVariableNames(int hGlobal, bool bSentIDs);
        /// <summary>
        /// FinishJob has the longest signature: seven BSTR strings followed by a bool, all passed
        /// by position. A caller must supply every argument in this exact order, because the server
        /// reads them by position, not by name.
        /// </summary>
        [DispId(0x2b)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string FinishJob([MarshalAs(UnmanagedType.BStr)] string lpszServer, [MarshalAs(UnmanagedType.BStr)] string lpszUser, [MarshalAs(UnmanagedType.BStr)] string lpszJobID, [MarshalAs(UnmanagedType.BStr)] string lpszDocID, [MarshalAs(UnmanagedType.BStr)] string lpszJobPath, [MarshalAs(UnmanagedType.BStr)] string lpszPDFPath, [MarshalAs(UnmanagedType.BStr)] string lpszFolderID, bool bAddRend);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2c)]
        bool ValidateServer([MarshalAs(UnmanagedType.BStr)] string lpszServerID);
        /// <summary>
        /// lDays is an int that the interface does not range-check. A zero or negative count
        /// reaches the server exactly as given.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2d)]
        bool DeleteOldDocs([MarshalAs(UnmanagedType.BStr)] string lpszFolderID, int lDays);
    }
}

/*
 * Declares the COM interface of a report, bound by its GUID. Through it, .NET code saves, prints
 * and exports the report, reads its records, and manages its groups, report variables and
 * subreports. It also picks the printer and sets the paper size. The interface carries no
 * interface-type attribute, so the runtime treats it as dual. Early-bound calls therefore depend
 * on the order of the members as vtable slots, and late-bound calls depend on the DispId values.
 * Neither may change unless the COM side changes to match.
 */
namespace CRAXDRT
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AF376800-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType((short) 0x1050)]
    public interface IReport
    {
        [DispId(0xb8), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        void Save([MarshalAs(UnmanagedType.BStr), In] string pReportFileName);

        /// <summary>
        /// Each argument travels as a VARIANT, so callers may pass any type the COM side accepts.
        /// An optional object argument left out in C# reaches COM as a missing value rather than
        /// zero or null.
        /// </summary>
        [DispId(0xb9), MethodImpl(MethodImplOptions.InternalCall)]
        void PrintOut([MarshalAs(UnmanagedType.Struct), Optional, In] object promptUser, [MarshalAs(UnmanagedType.Struct), In, Optional] object numberOfCopy, [Optional, In, MarshalAs(UnmanagedType.Struct)] object collated, [MarshalAs(UnmanagedType.Struct), In, Optional] object startPageN, [In, Optional, MarshalAs(UnmanagedType.Struct)] object stopPageN);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xba)]
        void SelectPrinter([MarshalAs(UnmanagedType.BStr), In] string pDriverName, [MarshalAs(UnmanagedType.BStr), In] string pPrinterName, [MarshalAs(UnmanagedType.BStr), In] string pPortName);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x103)]
        void Export([MarshalAs(UnmanagedType.Struct), Optional, In] object promptUser);

        [DispId(0x143), MethodImpl(MethodImplOptions.InternalCall)]
        void CancelPrinting();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x145)]
        void DiscardSavedData();

        [DispId(0x155), MethodImpl(MethodImplOptions.InternalCall)]
        void ReadRecords();

        /// <summary>
        /// pRowN is passed by reference, so the COM side can write a value back into it. The rows
        /// come back as a VARIANT, which the caller has to cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x124)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetNextRows([In] int startRowN, [In] ref int pRowN);

        /// <summary>
        /// Looks up the subreport by its name string and returns it as a Report interface pointer.
        /// </summary>
        [DispId(0x9f), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Report OpenSubreport([MarshalAs(UnmanagedType.BStr), In] string pSubreportName);

        /// <summary>
        /// The condition field is passed as an IDispatch pointer, so it must be a COM object. The
        /// group number is a 16-bit short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(380)]
        void AddGroup([In] short GroupNumber, [MarshalAs(UnmanagedType.IDispatch), In] object pConditionField, [In] CRGroupCondition Condition, [In] CRSortDirection SortDirection);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x17d)]
        void SetDialogParentWindow([In] int hWnd);

        /// <summary>
        /// arraySize is an optional int, so a C# caller that leaves it out passes 0. reserved is an
        /// optional VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1d7)]
        void AddReportVariable([In] CRReportVariableValueType type, [In, MarshalAs(UnmanagedType.BStr)] string pName, [Optional, In] int arraySize, [In, MarshalAs(UnmanagedType.Struct), Optional] object reserved);

        [DispId(0x1d8), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetReportVariableValue([In, MarshalAs(UnmanagedType.BStr)] string pName);

        /// <summary>
        /// Works with GetReportVariableValue through the same name string. The value travels as a
        /// VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1d9)]
        void SetReportVariableValue([In, MarshalAs(UnmanagedType.BStr)] string pName, [MarshalAs(UnmanagedType.Struct), In] object var);

        [DispId(550), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteGroup([In] short GroupNumber);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1e1)]
        void PrinterSetup([In] int hWnd);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1e2)]
        void AutoSetUnboundFieldSource([In] CRBindingMatchType matchType, [In, MarshalAs(UnmanagedType.Struct), Optional] object bindSubReports);

        [DispId(0x1e3), MethodImpl(MethodImplOptions.InternalCall)]
        void SaveAs([MarshalAs(UnmanagedType.BStr), In] string pFilePath, [In] CRReportFileFormat fileFormat);

        [TypeLibFunc((short) 0x40), MethodImpl(MethodImplOptions.InternalCall), DispId(0x2ef)]
        void SwapGroups([In] short sourceGroupN, [In] short targetGroupN);

        [DispId(0x30a), MethodImpl(MethodImplOptions.InternalCall)]
        void SetUserPaperSize([In] short length, [In] short Width);

        /// <summary>
        /// Takes the same five VARIANT arguments as PrintOut, plus an optional print file name sent
        /// as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x30b)]
        void PrintOutEx([In, Optional, MarshalAs(UnmanagedType.Struct)] object promptUser, [MarshalAs(UnmanagedType.Struct), Optional, In] object numberOfCopy, [MarshalAs(UnmanagedType.Struct), Optional, In] object collated, [In, MarshalAs(UnmanagedType.Struct), Optional] object startPageN, [MarshalAs(UnmanagedType.Struct), Optional, In] object stopPageN, [Optional, MarshalAs(UnmanagedType.BStr), In] string printFileName);

        /// <summary>
        /// Unlike PrinterSetup, this method returns an int result to the caller.
        /// </summary>
        [DispId(0x317), MethodImpl(MethodImplOptions.InternalCall)]
        int PrinterSetupEx([In] int hWnd);
    }
}

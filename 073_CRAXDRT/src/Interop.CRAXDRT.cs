/*
 * Declares managed views of a COM type library so that .NET code can drive its objects. The
 * classes have no bodies: every method is extern with InternalCall and the Runtime code type, so
 * the runtime forwards each call to the underlying COM object and converts arguments by their
 * MarshalAs attributes. ApplicationClass is the creatable entry point. Its OpenReport and
 * NewReport return Report interface objects, and its logon methods pass server and credential
 * values as BSTR strings and VARIANTs. AreasClass exposes a COM collection to foreach through a
 * custom enumerator marshaler. The enums name the integer codes that cross the COM boundary, and
 * several have gaps or start above zero, so a cast integer need not match any name.
 */
namespace CRAXDRT {
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
    


/// <summary>
/// The Guid is the COM class identifier. With ComImport, constructing this class with new makes the
/// runtime create the COM object by that identifier and wrap it. ClassInterfaceType.None means no
/// extra class interface is generated, so members are reached through the implemented interfaces.
/// FCanCreate marks the class as creatable in the type library.
/// </summary>
[Guid("AF3768F8-6120-4E28-96DD-63FD2DC27B7A")]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ComImport()]
public class ApplicationClass : IApplication, Application {
    
    /// <summary>
    /// pFileName crosses as a BSTR. OpenMethod is marshaled as a VARIANT and marked Optional, so
    /// callers may leave it out. The returned interface pointer is wrapped as a managed Report
    /// object.
    /// </summary>
    [DispId(288)]
    [return: MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern Report OpenReport([In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pFileName, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object OpenMethod);
    
    [DispId(305)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern bool CanClose();
    
    /// <summary>
    /// Only the DLL name and server name are required BSTRs. Database name, user ID and password
    /// are optional VARIANTs, so a call may pass just the two strings.
    /// </summary>
    [DispId(228)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern void LogOnServer([In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pDllName, [In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pServerName, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pDatabaseName, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pUserID, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pPassword);
    
    /// <summary>
    /// Takes exactly the same parameter list as LogOnServer, with the same required and optional
    /// split.
    /// </summary>
    [DispId(229)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern void LogOffServer([In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pDllName, [In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pServerName, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pDatabaseName, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pUserID, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pPassword);
    
    /// <summary>
    /// TypeLibFunc(64) is the FHidden flag, which hides the member from type browsers while leaving
    /// it callable. The other members with this attribute are hidden in the same way.
    /// </summary>
    [DispId(344)]
    [TypeLibFunc(64)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern void SetMorePrintEngineErrorMessages([In] bool bl);
    
    /// <summary>
    /// The bool is passed straight to the COM method, and no managed state is kept here.
    /// </summary>
    [DispId(345)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern void SetMatchLogOnInfo([In] bool bl);
    
    /// <summary>
    /// Takes no arguments and returns a Report interface object, unlike OpenReport, which needs a
    /// file name.
    /// </summary>
    [DispId(461)]
    [return: MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern Report NewReport();
    
    /// <summary>
    /// The result comes back as a 16-bit short, not a string.
    /// </summary>
    [DispId(470)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern short GetVersion();
    
    /// <summary>
    /// Repeats the five LogOnServer parameters in the same order and adds two more optional
    /// VARIANTs, so any argument after the two names can be omitted.
    /// </summary>
    [DispId(545)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern void LogOnServerEx([In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pDllName, [In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pServerName, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pDatabaseName, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pUserID, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pPassword, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pServerType, [In, Optional, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pConnectionString);
    
    /// <summary>
    /// Unlike the other logon methods, privateInfo has no Optional attribute, so both arguments
    /// must be supplied.
    /// </summary>
    [DispId(725)]
    [TypeLibFunc(64)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern void LogOnServerWithPrivateInfo([In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pDllName, [In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object privateInfo);
    
    /// <summary>
    /// Both counts are out VARIANTs filled by the COM side. They arrive as boxed objects, so check
    /// their runtime type before converting them. The bool return is separate from those two
    /// values.
    /// </summary>
    [DispId(733)]
    [TypeLibFunc(64)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern bool GetLicenseStatus([MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] out object pMaxLicenseNumber, [MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] out object pLicenseUsed);
    
    /// <summary>
    /// The key code is marshaled as a BSTR, and the method is hidden by the FHidden flag.
    /// </summary>
    [DispId(790)]
    [TypeLibFunc(64)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern void SetLicenseKeycode([In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pKeycode);

}

/// <summary>
/// Unlike ApplicationClass, this class carries no TypeLibType FCanCreate flag.
/// </summary>
[Guid("AF3768D3-6120-4E28-96DD-63FD2DC27B7A")]
[ClassInterface(ClassInterfaceType.None)]
[ComImport()]
public class AreaClass : IArea, Area {
    /// <summary>
    /// Both setters take their argument as a VARIANT by value and return nothing.
    /// </summary>
    [DispId(704)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern void SetParentIDField([In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ParentIDField);
    
    [DispId(705)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern void SetInstanceIDField([In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object InstanceIDField);
    
    /// <summary>
    /// This getter and the setter below share DispId 722, so together they form one COM property
    /// exposed as two plain methods. The getter returns a VARIANT as an object.
    /// </summary>
    [DispId(722)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [return: MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
    public virtual extern object get_SpecifiedGroups();
    
    /// <summary>
    /// The value is passed by ref, so the VARIANT goes across by reference rather than by value.
    /// </summary>
    [DispId(722)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    public virtual extern void set_SpecifiedGroups([In, MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object pSpecifedGroupArray);

}

/// <summary>
/// Implementing IEnumerable lets a foreach loop run directly over an AreasClass instance.
/// </summary>
[Guid("AF3768D1-6120-4E28-96DD-63FD2DC27B7A")]
[ClassInterface(ClassInterfaceType.None)]
[ComImport()]
public class AreasClass : IAreas, Areas, System.Collections.IEnumerable {
    /// <summary>
    /// DispId -4 is the standard COM identifier for the new-enumerator member. The custom marshaler
    /// turns the COM IEnumVARIANT that is returned into a managed IEnumerator, and foreach uses
    /// that enumerator.
    /// </summary>
    [DispId(-4)]
    [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    public virtual extern System.Collections.IEnumerator GetEnumerator();

}

/// <summary>
/// Values run from 0 to 4, and crDefaultAlign is 0, so default(CRAlignment) is crDefaultAlign.
/// </summary>
[Guid("AF376766-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRAlignment {
    crDefaultAlign = 0,
    crLeftAlign = 1,
    crHorCenterAlign = 2,
    crRightAlign = 3,
    crJustified = 4,
}

[Guid("AF376778-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRAmPmType {
    crAmPmBefore = 0,
    crAmPmAfter = 1,
}

/// <summary>
/// There is no 0 and no 6. Both default(CRAreaKind) and a cast from 6, which falls between
/// crGroupFooter and crPageFooter, give unnamed values.
/// </summary>
[Guid("AF376760-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRAreaKind {
    crReportHeader = 1,
    crPageHeader = 2,
    crGroupHeader = 3,
    crDetail = 4,
    crGroupFooter = 5,
    crPageFooter = 7,
    crReportFooter = 8,
}

[Guid("AF37679B-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRBarSize {
    crMinimumBarSize = 0,
    crSmallBarSize = 1,
    crAverageBarSize = 2,
    crLargeBarSize = 3,
    crMaximumBarSize = 4,
}

[Guid("AF3767AF-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRBindingMatchType {
    crBMTName = 0,
    crBMTNameAndValue = 1,
}

/// <summary>
/// The condition-formula-type enums carry no Guid and use separate numeric bands: 20, 40 to 48, 80
/// to 81, 120 to 134, 140 to 141 and 180 to 185. No two of these enums share a value.
/// </summary>
public enum CRBooleanFieldFormatConditionFormulaType {
    crOutputFormatConditionFormulaType = 20,
}

[Guid("AF376770-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRBooleanOutputType {
    crTrueOrFalse = 0,
    crTOrF = 1,
    crYesOrNo = 2,
    crYOrN = 3,
    crOneOrZero = 4,
}

public enum CRBorderConditionFormulaType {
    crLeftLineStyleConditionFormulaType = 40,
    crRightLineStyleConditionFormulaType = 41,
    crTopLineStyleConditionFormulaType = 42,
    crBottomLineStyleConditionFormulaType = 43,
    crHasDropShadowConditionFormulaType = 44,
    crBackgroundColorConditionFormulaType = 45,
    crBorderColorConditionFormulaType = 46,
    crTightHorizontalConditionFormulaType = 47,
    crTightVerticalConditionFormulaType = 48,
}

public enum CRCommonFieldFormatConditionFormulaType {
    crSuppressIfDuplicatedConditionFormulaType = 80,
    crUseSystemDefaultConditionFormulaType = 81,
}

[Guid("0BAC577F-44C9-11D1-ABEC-00A0C9274B91")]
public enum CRConvertDateTimeType {
    crConvertDateTimeToString = 0,
    crConvertDateTimeToDate = 1,
    crKeepDateTimeType = 2,
}

[Guid("AF37676F-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRCurrencyPositionType {
    crLeadingCurrencyInsideNegative = 0,
    crLeadingCurrencyOutsideNegative = 1,
    crTrailingCurrencyInsideNegative = 2,
    crTrailingCurrencyOutsideNegative = 3,
}

[Guid("AF37676E-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRCurrencySymbolType {
    crCSTNoSymbol = 0,
    crCSTFixedSymbol = 1,
    crCSTFloatingSymbol = 2,
}

/// <summary>
/// Values start at 1, so default(CRDatabaseType) is the unnamed value 0.
/// </summary>
[Guid("AF376792-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRDatabaseType {
    crStandardDatabase = 1,
    crSQLDatabase = 2,
}

/// <summary>
/// Codes run from 1 to 12 with no 0, so an uninitialized field of this type holds an unnamed value.
/// </summary>
[Guid("AF376795-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRDateCalendarType {
    crGregorianCalendar = 1,
    crGregorianUSCalendar = 2,
    crJapaneseCalendar = 3,
    crTaiwaneseCalendar = 4,
    crKoreanCalendar = 5,
    crHijriCalendar = 6,
    crThaiCalendar = 7,
    crHebrewCalendar = 8,
    crGregorianMEFrenchCalendar = 9,
    crGregorianArabicCalendar = 10,
    crGregorianXlitEnglishCalendar = 11,
    crGregorianXlitFrenchCalendar = 12,
}

[Guid("AF376794-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRDateEraType {
    crShortEra = 0,
    crLongEra = 1,
    crNoEra = 2,
}

/// <summary>
/// The fifteen date codes fill 120 to 134 with no gaps. For example, crEraTypeConditionFormulaType
/// is 130.
/// </summary>
public enum CRDateFieldFormatConditionFormulaType {
    crYearFormatConditionFormulaType = 120,
    crMonthFormatConditionFormulaType = 121,
    crDayFormatConditionFormulaType = 122,
    crWindowsDefaultTypeConditionFormulaType = 123,
    crDateOrderConditionFormulaType = 124,
    crDayOfWeekTypeConditionFormulaType = 125,
    crDayOfWeekSeparatorConditionFormulaType = 126,
    crDayOfWeekPositionConditionFormulaType = 127,
    crDateFirstSeparatorConditionFormulaType = 128,
    crDateSecondSeparatorConditionFormulaType = 129,
    crEraTypeConditionFormulaType = 130,
    crCalendarTypeConditionFormulaType = 131,
    crDatePrefixSeparatorConditionFormulaType = 132,
    crDateSuffixSeparatorConditionFormulaType = 133,
    crDayOfWeekEnclosureConditionFormulaType = 134,
}

[Guid("AF376772-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRDateOrder {
    crYearMonthDay = 0,
    crDayMonthYear = 1,
    crMonthDayYear = 2,
}

public enum CRDateTimeFieldFormatConditionFormulaType {
    crDateTimeOrderConditionFormulaType = 140,
    crDateTimeSeparatorConditionFormulaType = 141,
}

[Guid("AF376771-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRDateWindowsDefaultType {
    crUseWindowsLongDate = 0,
    crUseWindowsShortDate = 1,
    crNotUsingWindowsDefaults = 2,
}

[Guid("AF376775-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRDayType {
    crNumericDay = 0,
    crLeadingZeroNumericDay = 1,
    crNoDay = 2,
}

[Guid("AF376797-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRDiscreteOrRangeKind {
    crDiscreteValue = 0,
    crRangeValue = 1,
    crDiscreteAndRangeValue = 2,
}

[Guid("AF3767A0-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRDivisionMethod {
    crAutomaticDivision = 0,
    crManualDivision = 1,
}

/// <summary>
/// Only 0 and 1011 are named, so every value between them has no name.
/// </summary>
[Guid("AF37678C-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRExchangeDestinationType {
    crExhangeFolderType = 0,
    crExchangePostDocMessage = 1011,
}

[Guid("AF37678B-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRExportDestinationType {
    crEDTNoDestination = 0,
    crEDTDiskFile = 1,
    crEDTEMailMAPI = 2,
    crEDTEMailVIM = 3,
    crEDTMicrosoftExchange = 4,
    crEDTApplication = 5,
    crEDTLotusDomino = 6,
}

/// <summary>
/// Members marked TypeLibVar(64) carry the FHidden flag, which hides them in type browsers without
/// removing them. Codes 15 to 17 are unused, so crEFTWordForWindows at 14 is followed directly by
/// crEFTExcel21 at 18.
/// </summary>
[Guid("AF37678A-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRExportFormatType {
    crEFTNoFormat = 0,
    crEFTCrystalReport = 1,
    crEFTDataInterchange = 2,
    crEFTRecordStyle = 3,
    [TypeLibVar(64)]
    crEFTRichText = 4,
    crEFTCommaSeparatedValues = 5,
    crEFTTabSeparatedValues = 6,
    crEFTCharSeparatedValues = 7,
    crEFTText = 8,
    crEFTTabSeparatedText = 9,
    crEFTPaginatedText = 10,
    [TypeLibVar(64)]
    crEFTLotus123WKS = 11,
    [TypeLibVar(64)]
    crEFTLotus123WK1 = 12,
    [TypeLibVar(64)]
    crEFTLotus123WK3 = 13,
    crEFTWordForWindows = 14,
    [TypeLibVar(64)]
    crEFTExcel21 = 18,
    [TypeLibVar(64)]
    crEFTExcel30 = 19,
    [TypeLibVar(64)]
    crEFTExcel40 = 20,
    crEFTExcel50 = 21,
    crEFTExcel50Tabular = 22,
    crEFTODBC = 23,
    crEFTHTML32Standard = 24,
    crEFTExplorer32Extend = 25,
    [TypeLibVar(64)]
    crEFTNetScape20 = 26,
    crEFTExcel70 = 27,
    crEFTExcel70Tabular = 28,
    crEFTExcel80 = 29,
    crEFTExcel80Tabular = 30,
    crEFTPortableDocFormat = 31,
    crEFTHTML40 = 32,
    [TypeLibVar(64)]
    crEFTCrystalReport70 = 33,
    crEFTReportDefinition = 34,
    crEFTExactRichText = 35,
    crEFTExcel97 = 36,
    crEFTXML = 37,
}

/// <summary>
/// Values start at 1, so default(CRFieldKind) is unnamed.
/// </summary>
[Guid("AF376764-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRFieldKind {
    crDatabaseField = 1,
    crFormulaField = 2,
    crSummaryField = 3,
    crSpecialVarField = 4,
    crGroupNameField = 5,
    crParameterField = 6,
    crRunningTotalField = 7,
    crSQLExpressionField = 8,
}

[Guid("AF3767B1-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRFieldMappingType {
    crAutoFieldMapping = 0,
    crPromptFieldMapping = 1,
    crEventFieldMapping = 2,
}

/// <summary>
/// The codes are contiguous from 1 to 22, with crUnknownField last, and 0 has no name.
/// </summary>
[Guid("4D1E5D90-1A6A-11D1-BFB7-00A0C936E6F9")]
public enum CRFieldValueType {
    crInt8sField = 1,
    crInt8uField = 2,
    crInt16sField = 3,
    crInt16uField = 4,
    crInt32sField = 5,
    crInt32uField = 6,
    crNumberField = 7,
    crCurrencyField = 8,
    crBooleanField = 9,
    crDateField = 10,
    crTimeField = 11,
    crStringField = 12,
    crTransientMemoField = 13,
    crPersistentMemoField = 14,
    crBlobField = 15,
    crDateTimeField = 16,
    crBitmapField = 17,
    crIconField = 18,
    crPictureField = 19,
    crOleField = 20,
    crChartField = 21,
    crUnknownField = 22,
}

public enum CRFontColorConditionFormulaType {
    crColorConditionFormulaType = 180,
    crFontConditionFormulaType = 181,
    crFontStyleConditionFormulaType = 182,
    crFontSizeConditionFormulaType = 183,
    crFontStrikeOutConditionFormulaType = 184,
    crFontUnderLineConditionFormulaType = 185,
}

[Guid("AF3767B7-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRFormulaSyntax {
    crCrystalSyntaxFormula = 0,
    crBasicSyntaxFormula = 1,
}

[Guid("AF3767A2-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRGraphColor {
    crColorGraph = 0,
    crBlackAndWhiteGraph = 1,
}

[Guid("AF376799-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRGraphDataPoint {
    crNone = 0,
    crShowLabel = 1,
    crShowValue = 2,
}

[Guid("AF37676B-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRGraphDataType {
    crGroupGraph = 0,
    crDetailGraph = 1,
    crCrossTabGraph = 2,
    crOlapGraph = 3,
}

[Guid("AF376791-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRGraphDirection {
    crHorizontalGraph = 0,
    crVerticalGraph = 1,
}

[Guid("AF376790-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRGraphType {
    crSideBySideBarGraph = 0,
    crStackedBarGraph = 1,
    crPercentBarGraph = 2,
    crFaked3DSideBySideBarGraph = 3,
    crFaked3DStackedBarGraph = 4,
    crFaked3DPercentBarGraph = 5,
    crRegularLineGraph = 10,
    crStackedLineGraph = 11,
    crPercentageLineGraph = 12,
    crLineGraphWithMarkers = 13,
    crStackedLineGraphWithMarkers = 14,
    crPercentageLineGraphWithMarkers = 15,
    crStackedAreaGraph = 21,
    crPercentAreaGraph = 22,
    crFaked3DStackedAreaGraph = 24,
    crFaked3DPercentAreaGraph = 25,
    crRegularPieGraph = 30,
    crFaked3DRegularPieGraph = 31,
    crMultiplePieGraph = 32,
    crMultipleProportionalPieGraph = 33,
    crRegularDoughnutGraph = 40,
    crMultipleDoughnutGraph = 41,
    crMultipleProportionalDoughnutGraph = 42,
    crThreeDRegularGraph = 50,
    crThreeDPyramidGraph = 51,
    crThreeDOctagonGraph = 52,
    crThreeDCutCornersGraph = 53,
    crThreeDSurfaceRegularGraph = 60,
    crThreeDSurfaceWithSidesGraph = 61,
    crThreeDSurfaceHoneycombGraph = 62,
    crXyScatterGraph = 70,
    crRegularRadarGraph = 80,
    crStackedRadarGraph = 81,
    crRegularBubbleGraph = 90,
    crHighLowGraph = 100,
    crHighLowOpenCloseGraph = 104,
    crUnknownGraph = 1000,
}

[Guid("AF37679A-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRGridlineType {
    crNoGridlines = 0,
    crMinorGridlines = 1,
    crMajorGridlines = 2,
    crMajorAndMinorGridlines = 3,
}

/// <summary>
/// The codes are contiguous from 0 to 18, so crGCDaily is the default value.
/// </summary>
[Guid("AF376781-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRGroupCondition {
    crGCDaily = 0,
    crGCWeekly = 1,
    crGCBiweekly = 2,
    crGCSemimonthly = 3,
    crGCMonthly = 4,
    crGCQuarterly = 5,
    crGCSemiAnnually = 6,
    crGCAnnually = 7,
    crGCToYes = 8,
    crGCToNo = 9,
    crGCEveryYes = 10,
    crGCEveryNo = 11,
    crGCNextIsYes = 12,
    crGCNextIsNo = 13,
    crGCAnyValue = 14,
    crGCBySecond = 15,
    crGCByMinute = 16,
    crGCByHour = 17,
    crGCByAMPM = 18,
}

[Guid("AF376786-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRHTMLPageStyle {
    crPlainPageStyle = 0,
    crToolbarPageStyle = 1,
    crFramePageStyle = 2,
    crToolbarAtTopPageStyle = 3,
    crToolbarAtBottomPageStyle = 4,
}

/// <summary>
/// Values 1 and 2 are separate bits, but the enum has no Flags attribute. A combined 3 therefore
/// has no name, and ToString prints it as the number 3.
/// </summary>
[Guid("AF376788-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRHTMLToolbarStyle {
    crToolbarRefreshButton = 1,
    crToolbarSearchBox = 2,
}

[Guid("AF3767BB-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRHierarchicalSummaryType {
    crHierarchicalSummaryNone = 0,
    crSummaryAcrossHierarchy = 1,
}

[Guid("AF376779-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRHourType {
    crNumericHour = 0,
    crNumericHourNoLeadingZero = 1,
    crNoHour = 2,
}

public enum CRImageType {
    crImageUnknown = 0,
    crDIBImageType = 1,
    crJPEGImageType = 2,
}

[Guid("AF376796-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRLeadingDayPosition {
    crLeadingDayOfWeek = 0,
    crTrailingDayOfWeek = 1,
}

[Guid("AF376776-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRLeadingDayType {
    crShortLeadingDay = 0,
    crLongLeadingDay = 1,
    crNoLeadingDay = 2,
}

/// <summary>
/// Values start at 4, so 0 to 3, including the default value, have no name.
/// </summary>
[Guid("AF3767A3-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRLegendPosition {
    crPlaceRight = 4,
    crPlaceLeft = 5,
    crPlaceBottom = 6,
    crPlaceCustom = 7,
}

[Guid("AF3767B2-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRLineSpacingType {
    crMultipleSpacing = 0,
    crExactSpacing = 1,
}

[Guid("AF376762-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRLineStyle {
    crLSNoLine = 0,
    crLSSingleLine = 1,
    crLSDoubleLine = 2,
    crLSDashLine = 3,
    crLSDotLine = 4,
}

/// <summary>
/// Codes start at 4, so default(CRLinkJoinType) is unnamed. crJROuter at 7 is hidden by the FHidden
/// flag but can still be used.
/// </summary>
[Guid("AF3767A9-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRLinkJoinType {
    crJTEqual = 4,
    crJTLeftOuter = 5,
    crJTRightOutter = 6,
    [TypeLibVar(64)]
    crJROuter = 7,
    crJTGreaterThan = 8,
    crJTLessThan = 9,
    crJTGreaterOrEqual = 10,
    crJTLessOrEqual = 11,
    crJTNotEqual = 12,
    crJTAdvance = 13,
}

/// <summary>
/// Values run from 1 to 3 with no 0.
/// </summary>
[Guid("AF3767AA-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRLinkLookUpType {
    crLTLookupParallel = 1,
    crLTLookupProduct = 2,
    crLTLookupSeries = 3,
}

/// <summary>
/// Only 1, 4, 5 and 8 are named, so for example 2 or 3 cast to CRMarkerShape gives an unnamed
/// value.
/// </summary>
[Guid("AF37679F-6120-4E28-96DD-63FD2DC27B7A")]
public enum CRMarkerShape {
    crRectangleShape = 1,
    crCircleShape = 4,
    crDiamondShape = 5,
    crTriangleShape = 8,
}

}

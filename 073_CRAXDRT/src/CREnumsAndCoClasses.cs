/*
 * Declares the interop definitions for a COM reporting automation library. The enums supply the
 * exact numbers that cross the COM boundary, and most carry a GuidAttribute that ties them to an
 * entry in the library's type library. The three ComImport classes have no managed bodies. Every
 * extern method is carried out by the COM object behind the runtime-callable wrapper and reached
 * through the dispatch ids shown. No state is shared between the types here, and no call order is
 * enforced beyond what the COM objects themselves require.
 */
using System;
using System.Runtime.InteropServices;

namespace CRAXDRT
{
    /// <summary>
    /// The GUID links this enum to its type library entry. Only the member numbers are marshalled,
    /// so renumbering or reordering explicit values changes what the library receives.
    /// </summary>
    [GuidAttribute("AF37679E-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRMarkerSize
	{
		crSmallMarkers = 0,
		crMediumSmallMarkers = 1,
		crMediumMarkers = 2,
		crMediumLargeMarkers = 3,
		crLargeMarkers = 4
	}

	[GuidAttribute("AF37677A-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRMinuteType
	{
		crNumericMinute = 0,
		crNumericMinuteNoLeadingZero = 1,
		crNoMinute = 2
	}


	[GuidAttribute("AF376774-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRMonthType
	{
		crNumericMonth = 0,
		crLeadingZeroNumericMonth = 1,
		crShortMonth = 2,
		crLongMonth = 3,
		crNoMonth = 4
	}


	[GuidAttribute("AF37676C-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRNegativeType
	{
		crNotNegative = 0,
		crLeadingMinus = 1,
		crTrailingMinus = 2,
		crBracketed = 3
	}


	[GuidAttribute("AF3767A4-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRNumberFormat
	{
		crNoDecimal = 0,
		crOneDecimal = 1,
		crTwoDecimal = 2,
		crCurrencyNoDecimal = 3,
		crCurrencyTwoDecimal = 4,
		crPercentNoDecimal = 5,
		crPercentOneDecimal = 6,
		crPercentTwoDecimal = 7,
		crCustomNumberFormat = 8,
		crThousandsNoDecimal = 9,
		crMillionsNoDecimal = 10,
		crCurrencyThousands = 11,
		crCurrencyMillions = 12
	}


	/// <summary>
	/// Has no GuidAttribute, so it is not bound to a type library entry. Its explicit range 100–114
	/// keeps numeric-field condition formulas apart from the object (60–67), time (160–168), string
	/// (200) and subreport (220–221) ranges in this file.
	/// </summary>
	public enum CRNumericFieldFormatConditionFormulaType
	{
		crNDecimalPlacesConditionFormulaType = 100,
		crRoundingFormatConditionFormulaType = 101,
		crEnableUseLeadZeroConditionFormulaType = 102,
		crNegativeFormatConditionFormulaType = 103,
		crCurrencySymbolFormatConditionFormulaType = 104,
		crEnableSuppressIfZeroConditionFormulaType = 105,
		crThousandsSeparatorConditionFormulaType = 106,
		crThousandSymbolConditionFormulaType = 107,
		crDecimalSymbolConditionFormulaType = 108,
		crCurrencySymbolConditionFormulaType = 109,
		crHasOneSymbolPerPageConditionFormulaType = 110,
		crCurrencyPositionConditionFormulaType = 111,
		crDisplayReverseSignConditionFormulaType = 112,
		crZeroValueStringConditionFormulaType = 113,
		crAllowFieldClippingConditionFormulaType = 114
	}

	/// <summary>
	/// The object-level condition formula ids run from 60 to 67, with no overlap with the
	/// numeric-field ids that start at 100.
	/// </summary>
	public enum CRObjectFormatConditionFormulaType
	{
		crEnableSuppressConditionFormulaType = 60,
		crEnableKeepTogetherConditionFormulaType = 61,
		crEnableCloseAtPageBreakConditionFormulaType = 62,
		crHorizontalAlignmentConditionFormulaType = 63,
		crEnableCanGrowConditionFormulaType = 64,
		crToolTipTextConditionFormulaType = 65,
		crRotationConditionFormulaType = 66,
		crHyperLinkConditionFormulaType = 67
	}


	/// <summary>
	/// Numbering starts at 1, so default(CRObjectKind), which is 0, matches no member. An
	/// uninitialised field of this type will print as "0" rather than as a name.
	/// </summary>
	[GuidAttribute("AF376761-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRObjectKind
	{
		crFieldObject = 1,
		crTextObject = 2,
		crLineObject = 3,
		crBoxObject = 4,
		crSubreportObject = 5,
		crOleObject = 6,
		crGraphObject = 7,
		crCrossTabObject = 8,
		crBlobFieldObject = 9,
		crMapObject = 10,
		crOlapGridObject = 11
	}

	public enum CROpenReportMethod
	{
		crOpenReportByDefault = 0,
		crOpenReportByTempCopy = 1
	}

	public enum CRPaperOrientation
	{
		crDefaultPaperOrientation = 0,
		crPortrait = 1,
		crLandscape = 2
	}

	/// <summary>
	/// Members 1–41 are contiguous and the user-defined size jumps to 256. Enum.IsDefined therefore
	/// rejects 42 through 255, and a cast from any of those yields an unnamed value.
	/// </summary>
	public enum CRPaperSize
	{
		crDefaultPaperSize = 0,
		crPaperLetter = 1,
		crPaperLetterSmall = 2,
		crPaperTabloid = 3,
		crPaperLedger = 4,
		crPaperLegal = 5,
		crPaperStatement = 6,
		crPaperExecutive = 7,
		crPaperA3 = 8,
		crPaperA4 = 9,
		crPaperA4Small = 10,
		crPaperA5 = 11,
		crPaperB4 = 12,
		crPaperB5 = 13,
		crPaperFolio = 14,
		crPaperQuarto = 15,
		crPaper10x14 = 16,
		crPaper11x17 = 17,
		crPaperNote = 18,
		crPaperEnvelope9 = 19,
		crPaperEnvelope10 = 20,
		crPaperEnvelope11 = 21,
		crPaperEnvelope12 = 22,
		crPaperEnvelope14 = 23,
		crPaperCsheet = 24,
		crPaperDsheet = 25,
		crPaperEsheet = 26,
		crPaperEnvelopeDL = 27,
		crPaperEnvelopeC5 = 28,
		crPaperEnvelopeC3 = 29,
		crPaperEnvelopeC4 = 30,
		crPaperEnvelopeC6 = 31,
		crPaperEnvelopeC65 = 32,
		crPaperEnvelopeB4 = 33,
		crPaperEnvelopeB5 = 34,
		crPaperEnvelopeB6 = 35,
		crPaperEnvelopeItaly = 36,
		crPaperEnvelopeMonarch = 37,
		crPaperEnvelopePersonal = 38,
		crPaperFanfoldUS = 39,
		crPaperFanfoldStdGerman = 40,
		crPaperFanfoldLegalGerman = 41,
		crPaperUser = 256
	}

	/// <summary>
	/// Bins run 1–11 and then 14–15, so 12 and 13 are not named. Like CRObjectKind, this enum has
	/// no member for 0.
	/// </summary>
	[GuidAttribute("AF3767AE-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRPaperSource
	{
		crPRBinUpper = 1,
		crPRBinLower = 2,
		crPRBinMiddle = 3,
		crPRBinManual = 4,
		crPRBinEnvelope = 5,
		crPRBinEnvManual = 6,
		crPRBinAuto = 7,
		crPRBinTractor = 8,
		crPRBinSmallFmt = 9,
		crPRBinLargeFmt = 10,
		crPRBinLargeCapacity = 11,
		crPRBinCassette = 14,
		crPRBinFormSource = 15
	}


	[GuidAttribute("AF376793-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRParameterFieldType
	{
		crReportParameter = 0,
		crQueryParameter = 1,
		crStoreProcedureParameter = 2
	}


	[GuidAttribute("AF3767A5-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRParameterPicklistSortMethod
	{
		crNoSort = 0,
		crAlphanumericAscending = 1,
		crAlphanumericDescending = 2,
		crNumericAscending = 3,
		crNumericDescending = 4
	}


	[GuidAttribute("AF3767B6-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRPieLegendLayout
	{
		crPercentLayout = 0,
		crAmountLayout = 1,
		crBothLayout = 2,
		crNoneLayout = 3
	}


	/// <summary>
	/// The numbers fall as the pie grows: minimum is 64, maximum is 0, and each named step is 16
	/// apart. A comparison such as a &lt; b means a is the larger pie.
	/// </summary>
	[GuidAttribute("AF37679C-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRPieSize
	{
		crMinimumPieSize = 64,
		crSmallPieSize = 48,
		crAveragePieSize = 32,
		crLargePieSize = 16,
		crMaximumPieSize = 0
	}


	/// <summary>
	/// The two members are distinct bits (1 and 2), so OR-ing them gives 3 without colliding with a
	/// named value.
	/// </summary>
	[GuidAttribute("AF3767B5-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRPlaceHolderType
	{
		crDelayTotalPageCountCalc = 1,
		crAllowPlaceHolders = 2
	}


	[GuidAttribute("AF3767AD-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRPrinterDuplexType 
	{
		crPRDPDefault = 0,
		crPRDPSimplex = 1,
		crPRDPVertical = 2,
		crPRDPHorizontal = 3
	}

	[GuidAttribute("AF37678D-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRPrintingProgress 
	{
		crPrintingNotStarted = 1,
		crPrintingInProgress = 2,
		crPrintingCompleted = 3,
		crPrintingFailed = 4,
		crPrintingCancelled = 5,
		crPrintingHalted = 6
	}


	/// <summary>
	/// Each non-zero member has its own bit, and "neither bound included" is 0. For example,
	/// crRangeIncludeUpperBound | crRangeIncludeLowerBound is 1|2 = 3. Without a [Flags] attribute,
	/// ToString on 3 prints "3" rather than the two names.
	/// </summary>
	[GuidAttribute("AF376798-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRRangeInfo
	{
		crRangeNotIncludeUpperLowerBound = 0,
		crRangeIncludeUpperBound = 1,
		crRangeIncludeLowerBound = 2,
		crRangeNoUpperBound = 4,
		crRangeNoLowerBound = 8
	}


	/// <summary>
	/// The values are COM VARTYPE codes: 8 is VT_BSTR, and 8209 is VT_ARRAY (0x2000) combined with
	/// VT_UI1 (0x11), i.e. 8192 + 17.
	/// </summary>
	[GuidAttribute("AF376785-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRRenderResultType
	{
		crUISafeArrayType = 8209,
		crBSTRType = 8
	}


	[GuidAttribute("AF3767B0-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRReportFileFormat
	{
		crDefaultFileFormat	= 0,

        /// <summary>
        /// FHidden hides the member from type library browsers only. The value stays valid and can
        /// still be passed from managed code.
        /// </summary>
        [TypeLibVar( TypeLibVarFlags.FHidden )]
		cr70FileFormat = 1792,
        
        [TypeLibVar( TypeLibVarFlags.FHidden )]
		cr80FileFormat = 2048,
	}


	[GuidAttribute("AF3767AC-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRReportFormatStyle
	{
		crRFStandardStyle = 0,
		crRFLeadingBreakStyle = 1,
		crRFTrailingBreakStyle = 2,
		crRFTableStyle = 3,
		crRFDropTableStyle = 4,
		crRFExecutiveLeadingBreakStyle = 5,
		crRFExecutiveTrailingBreakStyle = 6,
		crRFShadingStyle = 7,
		crRFRedBlueBorderStyle = 8,
		crRFMartoonTealBoxStyle = 9
	}


	[GuidAttribute("AF37677E-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRReportKind 
	{
		crColumnarReport = 1,
		crLabelReport = 2,
		crMulColumnReport = 3
	}


	[GuidAttribute("AF3767A6-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRReportVariableValueType
	{
		crRVNumber = 0,
		crRVCurrency = 1,
		crRVBoolean = 2,
		crRVDate = 3,
		crRVTime = 4,
		crRVDateTime = 5,
		crRVString = 6
	}


	/// <summary>
	/// The numbers are indexes, not degrees: crRotate270 is 2, so degrees cannot be computed as
	/// value × 90.
	/// </summary>
	[GuidAttribute("AF3767B3-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRRotationAngle
	{
		crRotate0 = 0,
		crRotate90 = 1,
		crRotate270 = 2
	}


	/// <summary>
	/// Each step is a factor of ten with crRoundToUnit at 11, so a value v rounds to 10^(v−11). For
	/// example, crRoundToHundredth = 9 gives 10^−2, and crRoundToMillion = 17 gives 10^6.
	/// </summary>
	[GuidAttribute("AF37676D-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRRoundingType
	{
		crRoundToTenBillionth = 1,
		crRoundToBillionth = 2,
		crRoundToHundredMillionth = 3,
		crRoundToTenMillionth = 4,
		crRoundToMillionth = 5,
		crRoundToHundredThousandth = 6,
		crRoundToTenThousandth = 7,
		crRoundToThousandth = 8,
		crRoundToHundredth = 9,
		crRoundToTenth = 10,
		crRoundToUnit = 11,
		crRoundToTen = 12,
		crRoundToHundred = 13,
		crRoundToThousand = 14,
		crRoundToTenThousand = 15,
		crRoundToHundredThousand = 16,
		crRoundToMillion = 17
	}


	[GuidAttribute("AF3767AB-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRRunningTotalCondition
	{
		crRTEvalNoCondition = 0,
		crRTEvalOnChangeOfField = 1,
		crRTEvalOnChangeOfGroup = 2,
		crRTEvalOnFormula = 3,
	}

	public enum CRSearchDirection 
	{
		crForward = 0,
		crBackward = 1
	}

	[GuidAttribute("AF37677B-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRSecondType 
	{
		crNumericSecond = 0,
		crNumericSecondNoLeadingZero = 1,
		crNumericNoSecond = 2
	}

	/// <summary>
	/// Only the first member is numbered, so the others take 1 through 10 in declaration order;
	/// crSectionAreaEnableHideForDrillDownConditionFormulaType is 10. Inserting or moving a member
	/// renumbers everything after it.
	/// </summary>
	public enum CRSectionAreaFormatConditionFormulaType
	{
		crSectionAreaEnableSuppressConditionFormulaType = 0,
		crSectionAreaEnablePrintAtBottomOfPageConditionFormulaType,
		crSectionAreaEnableNewPageAfterConditionFormulaType,
		crSectionAreaEnableNewPageBeforeConditionFormulaType,
		crSectionAreaEnableKeepTogetherConditionFormulaType,
		crSectionAreaEnableSuppressIfBlankConditionFormulaType,
		crSectionAreaEnableResetPageNumberAfterConditionFormulaType,
		crSectionAreaEnableUnderlaySectionConditionFormulaType,
		crSectionAreaBackgroundColorConditionFormulaType,
		crSectionAreaShowAreaConditionFormulaType,
		crSectionAreaEnableHideForDrillDownConditionFormulaType
	}


	[GuidAttribute("AF37679D-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRSliceDetachment
	{
		crNoDetachment = 0,
		crSmallestSlice = 1,
		crLargestSlice = 2
	}


	[GuidAttribute("AF376780-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRSortDirection
	{
		crAscendingOrder = 0,
		crDescendingOrder = 1,
		crOriginalOrder	= 2,
		crSpecifiedOrder = 3
	}


	/// <summary>
	/// The members are contiguous from 0 to 17, so the first value that matches no member is 18.
	/// </summary>
	[GuidAttribute("AF37677C-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRSpecialVarType
	{
		crSVTPrintDate = 0,
		crSVTPrintTime = 1,
		crSVTModificationDate = 2,
		crSVTModificationTime = 3,
		crSVTDataDate = 4,
		crSVTDataTime = 5,
		crSVTRecordNumber = 6,
		crSVTPageNumber = 7,
		crSVTGroupNumber = 8,
		crSVTTotalPageCount = 9,
		crSVTReportTitle = 10,
		crSVTReportComments = 11,
		crSVTRecordSelection = 12,
		crSVTGroupSelection = 13,
		crSVTFilename = 14,
		crSVTFileAuthor = 15,
		crSVTFileCreationDate = 16,
		crSVTPageNofM = 17
	}

	public enum CRStringFieldConditionFormulaType
	{
		crTextInterpretationConditionFormulaType = 200
	}

	/// <summary>
	/// crDrillDownTabTextConditionFormulaType has no explicit value and becomes 221, one past the
	/// caption member.
	/// </summary>
	public enum CRSubreportConditionFormulaType
	{
		crCaptionConditionFormulaType = 220,
		crDrillDownTabTextConditionFormulaType,
	}

	/// <summary>
	/// The summary kinds are contiguous from 0 to 19, and the members with the crSTD prefix start
	/// at 10.
	/// </summary>
	[GuidAttribute("AF37677D-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRSummaryType
	{
		crSTSum = 0,
		crSTAverage = 1,
		crSTSampleVariance = 2,
		crSTSampleStandardDeviation = 3,
		crSTMaximum = 4,
		crSTMinimum = 5,
		crSTCount = 6,
		crSTPopVariance = 7,
		crSTPopStandardDeviation = 8,
		crSTDistinctCount = 9,
		crSTDCorrelation = 10,
		crSTDCovariance = 11,
		crSTDWeightedAvg = 12,
		crSTDMedian = 13,
		crSTDPercentile = 14,
		crSTDNthLargest = 15,
		crSTDNthSmallest = 16,
		crSTDMode = 17,
		crSTDNthMostFrequent = 18,
		crSTDPercentage = 19
	}

	/// <summary>
	/// Apart from crTDOK (0), every member is a single bit, so several differences can be OR-ed
	/// into one value. For example, crTDAliasChanged | crTDDriverChanged is 8|32 = 40. Bits 13–15
	/// (8192–32768) are unused, separating the database-level bits from the field-level bits that
	/// begin at 65536.
	/// </summary>
	public enum CRTableDifferences
	{
		crTDOK = 0,
		crTDDatabaseNotFound = 1,
		crTDServerNotFound = 2,
		crTDServerNotOpened = 4,
		crTDAliasChanged = 8,
		crTDIndexesChanged = 16,
		crTDDriverChanged = 32,
		crTDDictionaryChanged = 64,
		crTDFileTypeChanged = 128,
		crTDRecordSizeChanged = 256,
		crTDAccessChanged = 512,
		crTDParametersChanged = 1024,
		crTDLocationChanged = 2048,
		crTDDatabaseOtherChanges = 4096,
		crTDNumberFieldChanged = 65536,
		crTDFieldOtherChanges = 131072,
		crTDFieldNameChanged = 262144,
		crTDFieldDescChanged = 524288,
		crTDFieldTypeChanged = 1048576,
		crTDFieldSizeChanged = 2097152,
		crTDNativeFieldTypeChanged = 4194304,
		crTDNativeFieldOffsetChanged = 8388608,
		crTDNativeFieldSizeChanged = 16777216,
		crTDFieldDecimalPlacesChanged = 33554432
	}


	[GuidAttribute("AF3767B4-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRTextFormat
	{
		crStandardText = 0,
		crRTFText = 1,
		crHTMLText = 2
	}


	[GuidAttribute("AF376777-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRTimeBase
	{
		cr12Hour = 0,
		cr24Hour = 1
	}

	/// <summary>
	/// Implicit numbering continues from 160, giving crHourMinuteSeparatorConditionFormulaType the
	/// value 168. Reordering members would shift these ids.
	/// </summary>
	public enum CRTimeFieldFormatConditionFormulaType
	{
		crTimeBaseConditionFormulaType = 160,
		crAMPMFormatConditionFormulaType,
		crHourFormatConditionFormulaType,
		crMinuteFormatConditionFormulaType,
		crSecondFormatConditionFormulaType,
		crPMStringConditionFormulaType,
		crAMStringConditionFormulaType,
		crMinuteSecondSeparatorConditionFormulaType,
		crHourMinuteSeparatorConditionFormulaType
	}


	/// <summary>
	/// Values 0–3 are contiguous and the unknown order is 10, so 4 through 9 name nothing.
	/// </summary>
	[GuidAttribute("AF376782-6120-4E28-96DD-63FD2DC27B7A")]
	public enum  CRTopBottomNGroupSortOrder
	{
		crAllGroupsUnsorted = 0,
		crAllGroupsSorted = 1,
		crTopNGroups = 2,
		crBottomNGroups = 3,
		crUnknownGroupsSortOrder = 10
		}


	/// <summary>
	/// Members are the bits 1, 2 and 4, so any combination from 0 to 7 stays unambiguous, e.g.
	/// field values plus hidden fields is 3.
	/// </summary>
	[GuidAttribute("AF3767B8-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRValueFormatType
	{
		crIncludeFieldValues = 1,
		crIncludeHiddenFields = 2,
		crAllowComplexFieldFormatting = 4
	}


	/// <summary>
	/// Views run from 1 to 16 with no gaps. As with the other 1-based enums here, 0 names no
	/// member.
	/// </summary>
	[GuidAttribute("AF3767A1-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRViewingAngle
	{
		crStandardView = 1,
		crTallView = 2,
		crTopView = 3,
		crDistortedView = 4,
		crShortView = 5,
		crGroupEyeView = 6,
		crGroupEmphasisView = 7,
		crFewSeriesView = 8,
		crFewGroupsView = 9,
		crDistortedStdView = 10,
		crThickGroupsView = 11,
		crShorterView = 12,
		crThickSeriesView = 13,
		crThickStdView = 14,
		crBirdsEyeView = 15,
		crMaxView = 16
	}


	[GuidAttribute("AF376773-6120-4E28-96DD-63FD2DC27B7A")]
	public enum CRYearType
	{
		crShortYear = 0,
		crLongYear = 1,
		crNoYear = 2
	}

    /// <summary>
    /// ComImport with ClassInterfaceType.None means the COM object supplies every method, so the
    /// extern members are never given managed bodies. GetEnumerator uses dispatch id -4
    /// (DISPID_NEWENUM), and EnumeratorToEnumVariantMarshaler turns the returned IEnumVARIANT into
    /// an IEnumerator so foreach works. Add and Delete pass their values as VARIANTs
    /// (UnmanagedType.Struct on object), so Delete's index is not restricted to an integer here.
    /// </summary>
    [GuidAttribute( "AF376910-6120-4E28-96DD-63FD2DC27B7A" ), ClassInterface( ClassInterfaceType.None )]
    [ComImport()]
    public class ConnectionPropertiesClass : INameValuePairs, ConnectionProperties, System.Collections.IEnumerable
    {
        //
        // Summary:
        //     Returns an enumerator that iterates through a collection.
        //
        // Returns:
        //     An IEnumerator object that can be used to iterate through the collection.
        [return: MarshalAs( UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" )]
        [DispId( -4 )]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        //
        // Summary:
        //     Adds a new Name/Value setting to the PropertyBag
        [DispId( 230 )]
        public virtual extern void Add( [In, MarshalAs( UnmanagedType.BStr )]  string Name, [In, MarshalAs( UnmanagedType.Struct )]  object Value );
        //
        // Summary:
        //     This will delete a value at the index specified.
        [DispId( 377 )]
        public virtual extern void Delete( [In, MarshalAs( UnmanagedType.Struct )]  object index );
        //
        // Summary:
        //     This will delete all the values for this property bag
        [DispId( 782 )]
        public virtual extern void DeleteAll();
    }

    /// <summary>
    /// Wraps a single cross-tab grouping. Each get_/set_ pair shares one dispatch id, which is how
    /// a COM property's get and put are exposed as two methods.
    /// </summary>
    [ClassInterface( ClassInterfaceType.None )]
    [ComImport()]
    [GuidAttribute( "AF376900-6120-4E28-96DD-63FD2DC27B7A" )]
    public class CrossTabGroupClass : ICrossTabGroup, CrossTabGroup
    {
        /// <summary>
        /// The getter returns an interface pointer typed as IFieldDefinition, while the setter
        /// below accepts any object marshalled as a VARIANT, so the types read and written differ.
        /// </summary>
        [DispId( 572 )]
        [return: MarshalAs( UnmanagedType.Interface )]
        public virtual extern IFieldDefinition get_Field();
        /// <summary>
        /// The argument is wrapped in a VARIANT before it is sent. What the COM side accepts in it
        /// is decided by the library, not by this declaration.
        /// </summary>
        [DispId( 572 )]
        public virtual extern void set_Field( [In, MarshalAs( UnmanagedType.Struct )]  object ppField );

        /// <summary>
        /// The groups come back as a VARIANT boxed in object, so callers must cast the result to
        /// the shape they expect.
        /// </summary>
        [DispId( 722 )]
        [return: MarshalAs( UnmanagedType.Struct )]
        public virtual extern object get_SpecifiedGroups();
        /// <summary>
        /// The array is passed by reference as a VARIANT, so the COM side receives a pointer to it
        /// rather than a copy of the value.
        /// </summary>
        [DispId( 722 )]
        public virtual extern void set_SpecifiedGroups( [In, MarshalAs( UnmanagedType.Struct )]  ref object pSpecifedGroupArray );
    }

    /// <summary>
    /// Enumeration follows the same pattern as ConnectionPropertiesClass: dispatch id -4, with the
    /// enumerator marshaller exposing IEnumVARIANT to foreach. Add and Delete reuse ids 230 and
    /// 377, but here Delete takes a plain int index and Add returns the new CrossTabGroup as an
    /// interface pointer.
    /// </summary>
    [ClassInterface( ClassInterfaceType.None )]
    [ComImport()]
    [GuidAttribute( "AF3768FF-6120-4E28-96DD-63FD2DC27B7A" )]
    public class CrossTabGroupsClass : ICrossTabGroups, CrossTabGroups, System.Collections.IEnumerable
    {
        //
        // Summary:
        //     Returns an enumerator that iterates through a collection.
        //
        // Returns:
        //     An IEnumerator object that can be used to iterate through the collection.
        [return: MarshalAs( UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" )]
        [DispId( -4 )]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        //
        // Summary:
        //     Add a new grouping defined by the field passed into the grouping collection
        [DispId( 230 )]
        [return: MarshalAs( UnmanagedType.Interface )]
        public virtual extern CrossTabGroup Add( [In, MarshalAs( UnmanagedType.Struct )]  object Field );
        //
        // Summary:
        //     This will delete the grouping and all summaries at the specified index
        [DispId( 377 )]
        public virtual extern void Delete( [In]  int index );
    }
}

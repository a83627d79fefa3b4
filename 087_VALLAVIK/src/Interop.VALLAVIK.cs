/*
 * Declares int-backed enumerations and one sequentially laid out struct that mirror type-library
 * definitions for COM interop; none of it runs logic, so each member matters only through its
 * numeric value, which must match what the native side sends and expects. Every enum names int as
 * its underlying type, so values cross the boundary as 32-bit integers. The struct's field order
 * and packing fix its byte layout.
 */
namespace VALLAVIK
{
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The zero default of this type is dchrNS, not dchrNone, because dchrNone is 9; an
    /// uninitialized field therefore reads as a north-south hit rather than no hit.
    /// </summary>
    public enum DdsConnectorHitResult : int
    {
        
        dchrNS = 0,
        
        dchrEW = 1,
        
        dchrNWSE = 2,
        
        dchrNESW = 3,
        
        dchrRectElbow = 4,
        
        dchrAddBP = 5,
        
        dchrDelBP = 6,
        
        dchrMoveBP = 7,
        
        dchrMoveSeg = 8,
        
        dchrNone = 9,
    }
    
    public enum DdsConnectorSide : int
    {
        
        dcsSrc = 0,
        
        dcsDest = 1,
    }
    
    /// <summary>
    /// Values 1 to 9 run row by row in threes, so row is (v-1)/3 and column is (v-1)%3;
    /// dgscpCenterRight (6) gives row 1, column 2. dgscpFreeForm (0) lies outside that grid.
    /// </summary>
    public enum DdsGenericCapPos : int
    {
        
        dgscpFreeForm = 0,
        
        dgscpTopLeft = 1,
        
        dgscpTopCenter = 2,
        
        dgscpTopRight = 3,
        
        dgscpCenterLeft = 4,
        
        dgscpCenterCenter = 5,
        
        dgscpCenterRight = 6,
        
        dgscpBottomLeft = 7,
        
        dgscpBottomCenter = 8,
        
        dgscpBottomRight = 9,
    }
    
    public enum DdsGenericHitMethod : int
    {
        
        dgsHitNatural = 0,
        
        dgsHitBBox = 1,
    }
    
    public enum DdsGenericResizeMethod : int
    {
        
        dgsResizeAnamorphic = 0,
        
        dgsResizeAspect = 1,
        
        dgsResizeNone = 2,
    }
    
    public enum DdsIconCaptionPosition : int
    {
        
        dicpTopRightJust = 0,
        
        dicpTopCenter = 1,
        
        dicpTopLeftJust = 2,
        
        dicpRightHigh = 3,
        
        dicpRightLow = 4,
        
        dicpBottomLeftJust = 5,
        
        dicpBottomCenter = 6,
        
        dicpBottomRightJust = 7,
        
        dicpLeftLow = 8,
        
        dicpLeftHigh = 9,
    }
    
    /// <summary>
    /// dlodBoth is 0, not dlodIn|dlodOut (3), so masking a value with dlodBoth always yields zero;
    /// compare with equality instead. The same holds for dlotBoth in the next enum.
    /// </summary>
    public enum DdsLayoutObjectDirection : int
    {
        
        dlodBoth = 0,
        
        dlodIn = 1,
        
        dlodOut = 2,
    }
    
    public enum DdsLayoutObjectType : int
    {
        
        dlotBoth = 0,
        
        dlotShape = 1,
        
        dlotConnector = 2,
    }
    
    /// <summary>
    /// Numbering starts at 1, so default(DdsLibraryShapeIndex) is 0, which matches no named member;
    /// the values run without gaps up to 61.
    /// </summary>
    public enum DdsLibraryShapeIndex : int
    {
        
        dlsiFlowCard = 1,
        
        dlsiFlowCollate = 2,
        
        dlsiFlowData = 3,
        
        dlsiFlowDecision = 4,
        
        dlsiFlowDirectData = 5,
        
        dlsiFlowDisplay = 6,
        
        dlsiFlowDocument = 7,
        
        dlsiFlowInternalStorage = 8,
        
        dlsiFlowLoopLimit = 9,
        
        dlsiFlowManualInput = 10,
        
        dlsiFlowManualOperation = 11,
        
        dlsiFlowOffPageReference = 12,
        
        dlsiFlowOnPageReference = 13,
        
        dlsiFlowOr = 14,
        
        dlsiFlowPaperTape = 15,
        
        dlsiFlowParallelMode = 16,
        
        dlsiFlowPredefinedProcess = 17,
        
        dlsiFlowPreparation = 18,
        
        dlsiFlowProcess = 19,
        
        dlsiFlowSequentialData = 20,
        
        dlsiFlowSort = 21,
        
        dlsiFlowStoredData = 22,
        
        dlsiFlowSummingJunction = 23,
        
        dlsiFlowTerminator = 24,
        
        dlsiSystemCloud = 25,
        
        dlsiSystemCommLink = 26,
        
        dlsiSystemDesktop = 27,
        
        dlsiSystemEthernet = 28,
        
        dlsiSystemFax = 29,
        
        dlsiSystemFDDI = 30,
        
        dlsiSystemHub = 31,
        
        dlsiSystemAS400 = 32,
        
        dlsiSystemLaptop = 33,
        
        dlsiSystemMacClassic = 34,
        
        dlsiSystemMac = 35,
        
        dlsiSystemMainframe = 36,
        
        dlsiSystemModem = 37,
        
        dlsiSystemPlotter = 38,
        
        dlsiSystemPrinter = 39,
        
        dlsiSystemRadioTower = 40,
        
        dlsiSystemRouter = 41,
        
        dlsiSystemSatelliteDish = 42,
        
        dlsiSystemSatellite = 43,
        
        dlsiSystemScanner = 44,
        
        dlsiSystemTokenRing = 45,
        
        dlsiSystemTower = 46,
        
        dlsiGeometry3DRect = 47,
        
        dlsiGeometryCircle = 48,
        
        dlsiGeometryDiamond = 49,
        
        dlsiGeometryEllipse = 50,
        
        dlsiGeometryHexagon = 51,
        
        dlsiGeometryOctagon = 52,
        
        dlsiGeometryPentagon = 53,
        
        dlsiGeometryRectangle = 54,
        
        dlsiGeometryRoundRect = 55,
        
        dlsiGeometryShadowRect = 56,
        
        dlsiGeometrySquare = 57,
        
        dlsiGeometryTriangle3060 = 58,
        
        dlsiGeometryTriangleEq = 59,
        
        dlsiCOMBoundary = 60,
        
        dlsiCOMProcessBoundary = 61,
    }
    
    public enum DdsMarqueeSelectionMode : int
    {
        
        dmsmIgnoreConnectors = 0,
        
        dmsmIncludeConnectors = 1,
    }
    
    /// <summary>
    /// The values are separate bits, so buttons can be combined, e.g. dmbLeft|dmbRight is 3; the
    /// enum has no Flags attribute, so ToString on such a combination returns the number "3".
    /// </summary>
    public enum DdsMouseButton : int
    {
        
        dmbLeft = 1,
        
        dmbRight = 2,
        
        dmbMiddle = 4,
    }
    
    /// <summary>
    /// There are gaps: 4 and 5 are unnamed, and dmpCustom jumps to 99, so Enum.IsDefined returns
    /// false for those casts even though they convert without error.
    /// </summary>
    public enum DdsMousePointer : int
    {
        
        dmpDefault = 0,
        
        dmpArrow = 1,
        
        dmpCross = 2,
        
        dmpIBeam = 3,
        
        dmpSizeNESW = 6,
        
        dmpSizeNS = 7,
        
        dmpSizeNWSE = 8,
        
        dmpSizeWE = 9,
        
        dmpUpArrow = 10,
        
        dmpHourGlass = 11,
        
        dmpNoDrop = 12,
        
        dmpAppStarting = 13,
        
        dmpHelp = 14,
        
        dmpSizeAll = 15,
        
        dmpCustom = 99,
    }
    
    public enum DdsPanNavAspectRatio : int
    {
        
        dpnarFixed = 0,
        
        dpnarSkew = 1,
    }
    
    public enum DdsPanNavDrawingMode : int
    {
        
        dpndmWireFrame = 0,
        
        dpndmFull = 1,
    }
    
    public enum DdsPasteContext : int
    {
        
        dpcClipboardCopy = 0,
        
        dpcDragDrop = 1,
    }
    
    /// <summary>
    /// dpvV7Binary (4) comes after dpvXML (3) numerically, so a range test such as value &gt;=
    /// dpvV7 also admits the XML format.
    /// </summary>
    public enum DdsPersistenceVersion : int
    {
        
        dpvDoNotPersist = 0,
        
        dpvV6 = 1,
        
        dpvV7 = 2,
        
        dpvXML = 3,
        
        dpvV7Binary = 4,
    }
    
    public enum DdsPolylineAdornmentStartObject : int
    {
        
        dpasoSrc = 0,
        
        dpasoDest = 1,
    }
    
    public enum DdsPolylineCustomEndTypeColorStyle : int
    {
        
        dpcetcsTransparent = 0,
        
        dpcetcsDiagramColor = 1,
        
        dpcetcsLineColor = 2,
        
        dpcetcsUserDefinedColor = 3,
    }
    
    public enum DdsPolylineCustomEndTypeShape : int
    {
        
        dpcetsPolyline = 0,
        
        dpcetsPolygon = 1,
        
        dpcetsRect = 2,
        
        dpcetsArc = 3,
        
        dpcetsChord = 4,
        
        dpcetsEllipse = 5,
    }
    
    /// <summary>
    /// With Pack=4, Version occupies bytes 4 to 5 and two padding bytes follow, putting ShapeType
    /// at offset 8; PenWidth at 28 is likewise padded so PointsCount lands at 32 and FirstPoint at
    /// 36.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack=4)]
    [TypeLibType(((short)(528)))]
    public struct DdsPolylineCustomEndTypeShapeStruct
    {
        
        /// <summary>
        /// No constructor is declared, so a new instance starts with Size, Version and every other
        /// field at zero or its enum default.
        /// </summary>
        public int Size;
        
        public short Version;
        
        public DdsPolylineCustomEndTypeShape ShapeType;
        
        /// <summary>
        /// OLE_COLOR is a 32-bit color value; uint keeps its high byte unsigned when the value
        /// crosses the boundary.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        public uint PenColor;
        
        [ComAliasName("stdole.OLE_COLOR")]
        public uint FillColor;
        
        /// <summary>
        /// Zero here is dpcetcsTransparent, so a zero-initialized struct describes transparent pen
        /// and fill colors.
        /// </summary>
        public DdsPolylineCustomEndTypeColorStyle PenColorStyle;
        
        public DdsPolylineCustomEndTypeColorStyle FillColorStyle;
        
        public short PenWidth;
        
        /// <summary>
        /// Only one point is held inline; Marshal.SizeOf counts just FirstPoint, so any further
        /// points that PointsCount describes lie outside this managed layout.
        /// </summary>
        public int PointsCount;
        
        public tagPOINT FirstPoint;
    }
    
    /// <summary>
    /// The zero default is dpetMany, not dpetNone (6), and dpetCustom at 99 leaves 19 to 98
    /// unnamed.
    /// </summary>
    public enum DdsPolylineEndType : int
    {
        
        dpetMany = 0,
        
        dpetLittleNub = 1,
        
        dpetKey = 2,
        
        dpetSingleArrowFill = 3,
        
        dpetDoubleArrow = 4,
        
        dpetRoundNub = 5,
        
        dpetNone = 6,
        
        dpetOpenArrow = 7,
        
        dpetSingleArrow = 8,
        
        dpetDiamond = 9,
        
        dpetDiamondFill = 10,
        
        dpetDiamondArrow = 11,
        
        dpetDiamondFillArrow = 12,
        
        dpetManyDelete = 13,
        
        dpetManyUpdate = 14,
        
        dpetManyUpdateDelete = 15,
        
        dpetKeyDelete = 16,
        
        dpetKeyUpdate = 17,
        
        dpetKeyUpdateDelete = 18,
        
        dpetCustom = 99,
    }
    
    public enum DdsPolylineLineType : int
    {
        
        dpltSolid = 0,
        
        dpltDash = 1,
    }
    
    public enum DdsPolylineRendition : int
    {
        
        dpr3D = 0,
        
        dpr2D = 1,
        
        dpr2DShadow = 2,
    }
    
    public enum DdsPolylineSide : int
    {
        
        dpsRight = 0,
        
        dpsLeft = 1,
    }
    
    /// <summary>
    /// dppnmBoth (3) equals dppnmScreen|dppnmPrint, so a bit test for either single mode also
    /// matches Both.
    /// </summary>
    public enum DdsPrintPageNumbersMode : int
    {
        
        dppnmNone = 0,
        
        dppnmScreen = 1,
        
        dppnmPrint = 2,
        
        dppnmBoth = 3,
    }
    
    public enum DdsSegmentEditMode : int
    {
        
        dsemAddBendpoint = 0,
        
        dsemTrombone = 1,
    }
    
    /// <summary>
    /// dsAll (3) is numerically dsShapes|dsConnectors, and dsNone is 0, so the values can be tested
    /// as bit masks.
    /// </summary>
    public enum DdsSelect : int
    {
        
        dsNone = 0,
        
        dsShapes = 1,
        
        dsConnectors = 2,
        
        dsAll = 3,
    }
    
    /// <summary>
    /// dbmpFirst and dbmpEnd equal 1 and 61, the first and last values of DdsLibraryShapeIndex.
    /// </summary>
    public enum DdsShapeLibraryBitmap : int
    {
        
        dbmpFirst = 1,
        
        dbmpEnd = 61,
    }
    
    /// <summary>
    /// The two values are distinct bits, and 0 is not a named member.
    /// </summary>
    public enum DdsSurfaceFlags : int
    {
        
        dgmsAdornJustificationOnSide = 1,
        
        dgmsAdornJustificationCenter = 2,
    }
    
    /// <summary>
    /// This enum and DdsTextVJustification both use 0 to 2 but are separate types, so passing one
    /// where the other is expected needs an explicit cast.
    /// </summary>
    public enum DdsTextJustification : int
    {
        
        dtjLeft = 0,
        
        dtjCenter = 1,
        
        dtjRight = 2,
    }
    
    public enum DdsTextJustificationType : int
    {
        
        dtjtHorizontal = 0,
        
        dtjtVertical = 1,
    }
    
    public enum DdsTextVJustification : int
    {
        
        dtjTop = 0,
        
        dtjVCenter = 1,
        
        dtjBottom = 2,
    }
    
    /// <summary>
    /// The zero default is duasFunctionCall, so an unset source reads as a function call.
    /// </summary>
    public enum DdsUIActivationSource : int
    {
        
        duasFunctionCall = 0,
        
        duasMouseEvent = 1,
        
        duasKeyPressEvent = 2,
    }
    
    public enum DdsViewChange : int
    {
        
        /// <summary>
        /// Zero is dvcEnteringView, so an uninitialized value reads as entering.
        /// </summary>
        dvcEnteringView = 0,
        
        dvcLeavingView = 1,
    }
}

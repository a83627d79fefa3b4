/*
 * Declares the COM interop surface of a plotting control library: enumerations whose integer
 * values cross the COM boundary, and three imported COM classes for a data view, a legend and a
 * toolbar. The classes have no managed bodies, and the runtime forwards each extern method to the
 * underlying COM object by its dispatch ID. Each class also implements a generated events
 * interface, so managed code can subscribe to the COM object's outgoing events. None of these
 * types holds managed state of its own.
 */
namespace iPlotLibrary
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    /// <summary>
    /// The Guid gives the enum a fixed identity in the type library. Every enum here has explicit
    /// values because COM callers exchange the raw integers, so reordering or renumbering members
    /// would change the meaning of values that clients already store or pass.
    /// </summary>
    [Guid("21CF2A49-726B-42DC-9DDD-9C96D9260153")]
    public enum TxBrushStyle
    {
        /// <summary>
        /// Values run contiguously from zero, so bsSolid is also what default(TxBrushStyle) yields.
        /// </summary>
        bsSolid = 0,
        bsClear = 1,
        bsHorizontal = 2,
        bsVertical = 3,
        bsFDiagonal = 4,
        bsBDiagonal = 5,
        bsCross = 6,
        bsDiagCross = 7,
    }

    [Guid("AE11B83F-70F2-4A03-AD4B-7DEF319E1C4E")]
    public enum TxMouseButton
    {
        mbLeft = 0,
        mbRight = 1,
        mbMiddle = 2,
    }

    /// <summary>
    /// psClear at 5 sits between the dash styles and psInsideFrame, so a cast such as (TxPenStyle)5
    /// gives psClear, not a dash pattern.
    /// </summary>
    [Guid("6DA338DC-E944-4D21-8BBF-AAC2C9ECB759")]
    public enum TxPenStyle
    {
        psSolid = 0,
        psDash = 1,
        psDot = 2,
        psDashDot = 3,
        psDashDotDot = 4,
        psClear = 5,
        psInsideFrame = 6,
    }

    [Guid("F686E8E7-6876-487D-9CFE-E6721AABD591")]
    public enum TxPrinterOrientation
    {
        poPortrait = 0,
        poLandscape = 1,
    }

    [Guid("52F5F066-3307-4947-81F3-4A45C892B90B")]
    public enum TxiBevelStyle
    {
        ibsNone = 0,
        ibsRaised = 1,
        ibsLowered = 2,
    }

    [Guid("BF2F9ADB-7B0C-4555-B84E-9D52ADA94EDE")]
    public enum TxiPlotAlignFirstStyle
    {
        ipafsMin = 0,
        ipafsMax = 1,
        ipafsAuto = 2,
        ipafsNone = 3,
    }

    /// <summary>
    /// Grid lines offer only three of the five patterns in TxiPlotLineStyle. The shared names have
    /// the same integers, 0 to 2, in both enums, but the types are distinct and need an explicit
    /// cast between them.
    /// </summary>
    [Guid("D7A2ED8B-E942-4BBF-A13A-8F329A392A22")]
    public enum TxiPlotGridLineStyle
    {
        ipglsSolid = 0,
        ipglsDash = 1,
        ipglsDot = 2,
    }

    [Guid("73129E04-0659-4545-A945-8C14F00FDA8A")]
    public enum TxiPlotLineStyle
    {
        iplsSolid = 0,
        iplsDash = 1,
        iplsDot = 2,
        iplsDashDot = 3,
        iplsDashDotDot = 4,
    }

    [Guid("A2991CD6-66C8-4AC3-B8BF-68FBD5504AFC")]
    public enum TxiPlotMarkerStyle
    {
        ipmsCircle = 0,
        ipmsSquare = 1,
        ipmsDiamond = 2,
        ipmsCross = 3,
        ipmsPlus = 4,
        ipmsTriangleUp = 5,
        ipmsTriangleDown = 6,
        ipmsTriangleLeft = 7,
        ipmsTriangleRight = 8,
        ipmsVerticalLine = 9,
        ipmsHorizontalLine = 10,
        ipmsCharacter = 11,
    }

    [Guid("C91E7DB4-7EE8-4E4C-BB8F-A368D0FAA17A")]
    public enum TxiPlotScaleType
    {
        ipstLinear = 0,
        ipstLog10 = 1,
    }

    [Guid("9498939A-836F-474A-8007-68637DBE8845")]
    public enum TxiPlotTextFormat
    {
        iptfValue = 0,
        iptfExponent = 1,
        iptfPrefix = 2,
        iptfDateTime = 3,
        iptfPrice32nds = 4,
        iptfThousands = 5,
    }

    [Guid("C80A937D-A555-4D70-BF91-B11C5B88F75D")]
    public enum TxiPlotTrackingStyle
    {
        iptsScaleMinMax = 0,
        iptsScaleMax = 1,
        iptsScaleMin = 2,
        iptsScrollSmooth = 3,
        iptsScrollPage = 4,
        iptsExpandCollapse = 5,
        iptsExpandCollapseFast = 6,
    }

    [Guid("9E3BE058-0AF1-4865-A15A-DA1A77E5EF6C")]
    public enum TxiPlotType
    {
        iptPlot = 0,
        iptPlotXY = 1,
    }

    [Guid("E586CA28-F233-4B83-9652-25A780577651")]
    public enum TxiPrecisionStyle
    {
        ipsSignificantDigits = 0,
        ipsFixedDecimalPoints = 1,
    }

    /// <summary>
    /// The ComSourceInterfaces string lists event source interfaces separated by null characters
    /// and ends with a double null, and here it names a single interface. ComImport means the
    /// runtime creates the object through COM, using the Guid, instead of running a managed
    /// constructor.
    /// </summary>
    [TypeLibType(2)]
    [ComSourceInterfaces("iPlotLibrary.IiPlotDataViewXEvents\0\0")]
    [ClassInterface((short) 0)]
    [Guid("563EBF3A-18B8-4E40-B874-376C1A029DEA")]
    [ComImport]
    public class iPlotDataViewXClass : IiPlotDataViewX, iPlotDataViewX, IiPlotDataViewXEvents_Event
    {
        /// <summary>
        /// InternalCall together with extern makes the runtime route the call to the COM object,
        /// matched by the DispId. The pixel-to-percent methods take int pixels and return double,
        /// while the reverse methods return int, so converting a percentage to pixels and back can
        /// lose the fractional part.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(43)]
        public virtual extern double PixelsXToPositionPercent([In] int Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(44)]
        public virtual extern double PixelsYToPositionPercent([In] int Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(45)]
        public virtual extern int PositionPercentToPixelsX([In] double Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(46)]
        public virtual extern int PositionPercentToPixelsY([In] double Value);
        /// <summary>
        /// HitTest uses dispatch ID 800 on all three classes in this file, taking integer X and Y
        /// coordinates and returning a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(800)]
        public virtual extern bool HitTest([In] int X, [In] int Y);
    }

    /// <summary>
    /// Follows the same pattern as the data view class, and adds only HitTest on top of its
    /// interfaces.
    /// </summary>
    [ComSourceInterfaces("iPlotLibrary.IiPlotLegendXEvents\0\0")]
    [Guid("F5D4F2E5-5402-4963-AF49-63DC4208B3C1")]
    [TypeLibType(2)]
    [ClassInterface((short) 0)]
    [ComImport]
    public class iPlotLegendXClass : IiPlotLegendX, iPlotLegendX, IiPlotLegendXEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(800)]
        public virtual extern bool HitTest([In] int X, [In] int Y);
    }

    [ClassInterface((short) 0)]
    [TypeLibType(2)]
    [ComSourceInterfaces("iPlotLibrary.IiPlotToolBarXEvents\0\0")]
    [Guid("094E9180-A82A-4C91-A41A-FC0AE54041E7")]
    [ComImport]
    public class iPlotToolBarXClass : IiPlotToolBarX, iPlotToolBarX, IiPlotToolBarXEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(17)]
        public virtual extern void TurnOffCursor();
        /// <summary>
        /// Each DoButtonClick method takes no arguments and returns nothing, so the call itself
        /// tells the caller nothing about whether the toolbar action took effect.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        public virtual extern void DoButtonClickResume();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(21)]
        public virtual extern void DoButtonClickPause();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]
        public virtual extern void DoButtonClickScrollAxesMode();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        public virtual extern void DoButtonClickZoomAxesMode();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]
        public virtual extern void DoButtonClickZoomBox();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(25)]
        public virtual extern void DoButtonClickZoomOut();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(26)]
        public virtual extern void DoButtonClickZoomIn();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(27)]
        public virtual extern void DoButtonClickCursor();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(28)]
        public virtual extern void DoButtonClickEdit();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(29)]
        public virtual extern void DoButtonClickCopy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(30)]
        public virtual extern void DoButtonClickSave();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(31)]
        public virtual extern void DoButtonClickPrint();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(38)]
        public virtual extern void DoButtonClickSelect();
        /// <summary>
        /// DoButtonClickPreview uses dispatch ID 46, the same number the data view class gives
        /// PositionPercentToPixelsY. Dispatch IDs are scoped to each COM interface, so the shared
        /// value does not clash.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(46)]
        public virtual extern void DoButtonClickPreview();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(800)]
        public virtual extern bool HitTest([In] int X, [In] int Y);
    }
}

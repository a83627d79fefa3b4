/*
 * Declares managed views of a COM type library for a diagram component: option enums, three
 * creatable coclasses (Comb, DDSIcon, DDSLabel), the interfaces they expose, the event source
 * interfaces they raise, and delegates shaped like those events. A caller creates a coclass and
 * calls its extern methods. These have no managed body: the runtime forwards each call to the
 * underlying COM object. Events raised by the COM object arrive through the interface named in
 * ComSourceInterfaces and surface through the matching *_Event interface, with handlers of the
 * delegate types declared here. Because calls bind by vtable slot or by DispId, member order and
 * DispId values must stay as declared.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
    /// <summary>
    /// Members take implicit values 0 to 6 in declaration order, so inserting or reordering members
    /// changes the integers exchanged with the COM side.
    /// </summary>
    [Guid("AB36DE63-2BF4-11CE-AB3C-00AA004404FB")]
    public enum Arrows
    {
        Many,
        LittleNub,
        Key,
        SingleArrow,
        DoubleArrow,
        RoundNub,
        NoArrow,
    }

    /// <summary>The CoClass Comb.</summary>
    [ComImport]
    [Guid("AB36DE60-2BF4-11CE-AB3C-00AA004404FB")]
    [ComSourceInterfaces("DDSLibrary.ICombEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public partial class CombClass : IComb, Comb, ICombEvents_Event
    {
        /// <summary>
        /// DispId 6 matches IComb.SetToothContactPt, so late-bound and early-bound calls reach the
        /// same method. The tooth index and both coordinates are passed by value.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetToothContactPt([In] int iToothIndex, [In] int x, [In] int y);

        /// <summary>
        /// Both coordinates come back through out parameters. Without PreserveSig, a failing
        /// HRESULT from the COM object is raised as a .NET exception, and then no coordinates are
        /// returned.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetToothContactPt([In] int iToothIndex, out int px, out int py);
    }

    /// <summary>The enum Comb_Spine.</summary>
    [Guid("A92CC3D0-E7C4-11CE-A47B-00AA005119FB")]
    public enum CombSpine
    {
        /// <summary>
        /// SpineOnLeft is 0 and SpineOnRight is 1.
        /// </summary>
        SpineOnLeft,
        SpineOnRight,
    }

    /// <summary>The CoClass DDSIcon.</summary>
    [ComImport]
    [Guid("D24D4450-1F01-11D1-8E63-006097D2DF48")]
    [ComSourceInterfaces("DDSLibrary.IDDSIconEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public partial class DDSIconClass : IDDSIcon, DDSIcon, IDDSIconEvents_Event
    {
        /// <summary>
        /// Icons are passed as raw IntPtr values that the garbage collector does not track, so the
        /// caller must keep whatever they point to valid for the duration of the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void InsertIconUnder([In] IntPtr pvhicNewIcon, [In] IntPtr pvhicIconOnTop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ReplaceIcon([In] IntPtr pvhicNewIcon, [In] IntPtr pvhicIconBeingReplaced);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RemoveIcon([In] IntPtr pvhicIconToRemove);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ClearIcons([In] bool fForceRedraw);

        /// <summary>
        /// The count comes back through an out parameter rather than a return value, because the
        /// method mirrors an HRESULT-returning COM signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetIconCount(out int pcIconCount);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetIcon([In] int iIconIndex, out IntPtr ppvIcon);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PositionCaption([In] bool fForceReposition);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void DestroyLabel();

        /// <summary>
        /// The label arrives as a bare IUnknown wrapped in an object. Casting it to a COM interface
        /// type queries the object for that interface, and the cast fails if the interface is not
        /// supported.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetLabelObject([MarshalAs(UnmanagedType.IUnknown)] out object ppUnk_IDdsDiagramObject);
    }

    /// <summary>The CoClass DDSLabel.</summary>
    [ComImport]
    [Guid("D24D4451-1F01-11D1-8E63-006097D2DF48")]
    [ComSourceInterfaces("DDSLibrary.IDDSLabelEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public partial class DDSLabelClass : IDDSLabel, DDSLabel, IDDSLabelEvents_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void DeselectText();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SelectAll();
    }

    /// <summary>
    /// The values are 0 (Clipboard), 1 (DragDrop) and 2 (Create).
    /// </summary>
    public enum DDS_EVENT_CONTEXT
    {
        DD_SEC_Clipboard,
        DD_SEC_DragDrop,
        DD_SEC_Create,
    }

    /// <summary>
    /// Values start at 1, and NONE is 99, so an int of 0 cast to this type has no named member.
    /// </summary>
    public enum DdsConn_HITRESULT
    {
        DdsConn_HITRESULT_NS = 1,
        DdsConn_HITRESULT_EW = 2,
        DdsConn_HITRESULT_NW_SE = 3,
        DdsConn_HITRESULT_NE_SW = 4,
        DdsConn_HITRESULT_ALL = 5,
        DdsConn_HITRESULT_NONE = 99,
    }

    public enum DdsExtendedPropertyOpts
    {
        DDS_EXP_NO_OPTIONS,
        DDS_EXP_PERSIST_PROPERTY,
    }

    /// <summary>
    /// LINE_MAXSTYLE takes the value 2, equal to the number of members declared before it.
    /// </summary>
    [Guid("A936A1E0-4D07-11CF-A48D-00AA005119FB")]
    public enum DdsLINESTYLE
    {
        LINE_PLAIN,
        LINE_DASHED,
        LINE_MAXSTYLE,
    }

    /// <summary>
    /// Values 4 and 5 are unassigned and Custom jumps to 99, so the values cannot be treated as a
    /// dense range.
    /// </summary>
    public enum DdsMousePointer
    {
        DdsMousePointerDefault = 0,
        DdsMousePointerArrow = 1,
        DdsMousePointerCross = 2,
        DdsMousePointerIBeam = 3,
        DdsMousePointerSizeNESW = 6,
        DdsMousePointerSizeNS = 7,
        DdsMousePointerSizeNWSE = 8,
        DdsMousePointerSizeWE = 9,
        DdsMousePointerUpArrow = 10, // 0xA
        DdsMousePointerHourGlass = 11, // 0xB
        DdsMousePointerNoDrop = 12, // 0xC
        DdsMousePointerAppStarting = 13, // 0xD
        DdsMousePointerHelp = 14, // 0xE
        DdsMousePointerSizeAll = 15, // 0xF
        DdsMousePointerCustom = 99, // 0x63
    }

    public enum DdsPictureAlignment
    {
        DdsPictureAlignmentTopLeft,
        DdsPictureAlignmentTopRight,
        DdsPictureAlignmentCenter,
        DdsPictureAlignmentBottomLeft,
        DdsPictureAlignmentBottomRight,
    }

    /// <summary>
    /// Clip is 0, Stretch is 1 and Zoom is explicitly 3, which leaves 2 without a name.
    /// </summary>
    public enum DdsPictureSizeMode
    {
        DdsPictureSizeModeClip,
        DdsPictureSizeModeStretch,
        DdsPictureSizeModeZoom = 3,
    }

    public enum DdsSELECT
    {
        DdsSelectNone,
        DdsSelectShapes,
        DdsSelectConnectors,
        DdsSelectAll,
    }

    public enum DdsZOrder
    {
        DdsZOrderFront,
        DdsZOrderBack,
    }

    /// <summary>
    /// Declared dual, so methods are callable both through vtable slots, in declaration order, and
    /// by DispId 6 and 7. Any coclass method declarations must match these DispIds.
    /// </summary>
    [Guid("AB36DE64-2BF4-11CE-AB3C-00AA004404FB")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IComb
    {
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetToothContactPt([In] int iToothIndex, [In] int x, [In] int y);

        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetToothContactPt([In] int iToothIndex, out int px, out int py);
    }

    /// <summary>
    /// Outgoing event interface for Comb. The DispIds -600, -601 and -603 are the standard OLE
    /// stock event identifiers for Click, DblClick and KeyPress, while QueryStartDrag uses the
    /// custom id 8.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("AB36DE65-2BF4-11CE-AB3C-00AA004404FB")]
    [ComImport]
    public interface ICombEvents
    {
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void QueryStartDrag();

        /// <summary>
        /// PreserveSig makes the declared signature the native one, so no HRESULT is turned into an
        /// exception here, unlike QueryStartDrag, which lacks the attribute.
        /// </summary>
        [DispId(-601)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DblClick();

        [DispId(-600)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig]
        void Click();

        /// <summary>
        /// Key arrives as a plain int passed by value.
        /// </summary>
        [DispId(-603)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void KeyPress([In] int Key);
    }

    /// <summary>
    /// These delegates are not exposed to COM. Each one mirrors the parameter list of its
    /// ICombEvents method, so a handler receives the same values the COM object fires.
    /// </summary>
    [ComVisible(false)]
    public delegate void ICombEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void ICombEvents_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void ICombEvents_KeyPressEventHandler([In] int Key);

    [ComVisible(false)]
    public delegate void ICombEvents_QueryStartDragEventHandler();

    /// <summary>
    /// Dispatch-only: unlike the dual interfaces, its TypeLibType lacks FDual. Several parameters
    /// are raw IntPtr values whose meaning the caller must know. Method order must match
    /// DDSIconClass and the COM definition.
    /// </summary>
    [Guid("A92CC3EE-E7C4-11CE-A47B-00AA005119FB")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComConversionLoss]
    [ComImport]
    public interface IDDSIcon
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void InsertIconUnder([In] IntPtr pvhicNewIcon, [In] IntPtr pvhicIconOnTop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void ReplaceIcon([In] IntPtr pvhicNewIcon, [In] IntPtr pvhicIconBeingReplaced);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveIcon([In] IntPtr pvhicIconToRemove);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ClearIcons([In] bool fForceRedraw);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetIconCount(out int pcIconCount);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetIcon([In] int iIconIndex, out IntPtr ppvIcon);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void PositionCaption([In] bool fForceReposition);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void DestroyLabel();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetLabelObject([MarshalAs(UnmanagedType.IUnknown)] out object ppUnk_IDdsDiagramObject);
    }

    /// <summary>
    /// DDSIcon's event source has one event, Click (DispId 1), carrying the mouse position as two
    /// ints.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("A92CC3EF-E7C4-11CE-A47B-00AA005119FB")]
    [ComImport]
    public interface IDDSIconEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void Click([In] int lMouseX, [In] int lMouseY);
    }

    /// <summary>
    /// Matches IDDSIconEvents.Click, so handlers receive lMouseX and lMouseY unchanged.
    /// </summary>
    [ComVisible(false)]
    public delegate void IDDSIconEvents_ClickEventHandler([In] int lMouseX, [In] int lMouseY);

    /// <summary>
    /// Dispatch-only interface with two parameterless text-selection methods, matching
    /// DDSLabelClass.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("9FB66BE5-B25C-11CF-BAA8-00AA00A20430")]
    [ComImport]
    public interface IDDSLabel
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeselectText();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SelectAll();
    }

    /// <summary>
    /// TextChangedByUser uses DispId 1 and OnRightClick uses DispId 2. Swapping the ids would route
    /// one event to the other's handler.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("9FB66BE6-B25C-11CF-BAA8-00AA00A20430")]
    [ComImport]
    public interface IDDSLabelEvents
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TextChangedByUser();

        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnRightClick([In] int ix, [In] int iy);
    }

    /// <summary>
    /// The ix and iy coordinates pass straight from OnRightClick to the handler.
    /// </summary>
    [ComVisible(false)]
    public delegate void IDDSLabelEvents_OnRightClickEventHandler([In] int ix, [In] int iy);

    [ComVisible(false)]
    public delegate void IDDSLabelEvents_TextChangedByUserEventHandler();

    /// <summary>
    /// IUnknown-only interface with no DispIds, so every call binds purely by vtable slot.
    /// Reordering these methods would make calls land on the wrong native method.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [ComConversionLoss]
    [Guid("AB36DE6A-2BF4-11CE-AB3C-00AA004404FB")]
    [ComImport]
    public interface IDdsCompositeMaster
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SlaveEnum([MarshalAs(UnmanagedType.IUnknown)] out object ppIDiagramObjectEnum);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SlaveLoaded([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjectSlave, [In] IntPtr pvOldIDiagramObjectSlave);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void RequestSlaveCreate([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjectSlave);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void RequestSlaveDelete([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjectSlave);

        /// <summary>
        /// Position values are [In, Out] by ref, so the implementer can overwrite px and py and the
        /// caller sees the adjusted values after the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyGhostMove([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjectSlave, [In, Out] ref int px, [In, Out] ref int py);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyMove([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjectSlave, [In, Out] ref int px, [In, Out] ref int py);

        /// <summary>
        /// All four values, px, py, pW and pH, are in/out, so the implementer can change position
        /// and size together in one call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyGhostResize([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjectSlave, [In, Out] ref int px, [In, Out] ref int py, [In, Out] ref int pW, [In, Out] ref int pH);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyResize([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjectSlave, [In, Out] ref int px, [In, Out] ref int py, [In, Out] ref int pW, [In, Out] ref int pH);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void RequestSelect([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjectSlave);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyDeselect([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjectSlave);

        /// <summary>
        /// The requested visibility is passed as a bool, marshalled with the default rules for that
        /// type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RequestVisibilityChange([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjectSlave, [In] bool fNewVisibility);
    }

    /// <summary>
    /// IUnknown-only like IDdsCompositeMaster, so vtable order is binding. Point lists cross the
    /// boundary as IntPtr plus a count, and the caller reads or fills the memory itself, for
    /// example with Marshal.Copy.
    /// </summary>
    [ComConversionLoss]
    [Guid("AB36DE4A-2BF4-11CE-AB3C-00AA004404FB")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [ComImport]
    public interface IDdsDiagramConnector
    {
        /// <summary>
        /// Three pointer and count pairs come back: the main point list, then the "from"
        /// attachments, then the "to" attachments. Each count gives how many entries its pointer
        /// refers to.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetPoints(out IntPtr ppptPointList, out int pcPointList, out IntPtr ppptFromMultipleAttach, out int pcFromMultipleAttach, out IntPtr ppptToMultipleAttach, out int pcToMultipleAttach);

        /// <summary>
        /// Same three pointer and count pairs as GetPoints, in the same order, so each count must
        /// describe the buffer next to it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PutPoints([In] IntPtr pptElbows, [In] int cElbows, [In] IntPtr pptFromMultipleAttach, [In] int cFromMultipleAttach, [In] IntPtr pptToMultipleAttach, [In] int cToMultipleAttach);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetModificationHandles([In] IntPtr pptHandles, [In] int cHandles);

        /// <summary>
        /// Both results are plain ints returned through out parameters. Any enum meaning must be
        /// applied by the caller with a cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void QueryHitPointForEdit([In] int x, [In] int y, out int pHitResult, out int pnIndex);
    }

    /// <summary>
    /// Dual event interface whose two methods both use PreserveSig, so the declared void signatures
    /// are the native ones. The diagram object arrives as an untyped IUnknown.
    /// </summary>
    [Guid("4656BAE0-F397-11CE-BFE1-00AA0057B34E")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IDdsDiagramLoadEvents
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig]
        void NotifyDiagramObjectInView([In, MarshalAs(UnmanagedType.IUnknown)] object pDiagObject);
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig]
        void NotifyDiagramObjectLeavingView([In, MarshalAs(UnmanagedType.IUnknown)] object pDiagObject);
    }
}

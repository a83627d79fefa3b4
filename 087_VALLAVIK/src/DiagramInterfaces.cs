/*
 * Declares COM interop interfaces that let managed code drive an unmanaged diagramming component.
 * The first is a diagram that creates, deletes, groups, lays out, prints, saves and hit-tests
 * objects. The second is a connector with endpoints, attach points and a route, and the third is a
 * connector control that answers hit, attach-point and containment queries. No member has a
 * managed body, so the runtime forwards each call through COM to the object behind the interface.
 * Shapes, connectors, point sets and object collections pass between the three interfaces as
 * interface references.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace VALLAVIK
{
    /// <summary>
    /// The Guid must match the component's interface ID, or casting a COM object to this type
    /// fails. With no InterfaceType attribute the interface is treated as dual, so declaration
    /// order, not DispId, fixes each method's vtable slot. Reordering or inserting members shifts
    /// every later call onto the wrong native method. DefaultMember names Objects as the member
    /// that default-member access resolves to.
    /// </summary>
    [ComImport, DefaultMember("Objects"), Guid("E205BEA8-692D-11D2-8D1B-006008319779"), TypeLibType(0x10c0)]
    public interface IDdsDiagram
    {
        /// <summary>
        /// DispId values serve late-bound IDispatch calls and need not follow declaration order.
        /// DeleteObjects below uses decimal 40, which is 0x28, so it follows this 0x27.
        /// </summary>
        [DispId(0x27), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteObject([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(40)]
        void DeleteObjects([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObjects DiagramObjects);
        /// <summary>
        /// The collection type here is the one CreateIDdsDiagramObjects returns, so callers can
        /// build the set to lay out through that factory.
        /// </summary>
        [DispId(0x29), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Layout([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObjects DiagramObjects);
        [DispId(0x2a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DragSelection();
        /// <summary>
        /// FHidden only hides this method from type library browsers, and managed code can still
        /// call it. Its arguments are screen pixels, which ScreenPixelToHimetric converts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(70), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void DragSelectionPoint([In] int ScreenPixelX, [In] int ScreenPixelY);
        /// <summary>
        /// Both strings marshal as BSTR. The returned connector's LineRouteStyle property is a
        /// string of the same kind.
        /// </summary>
        [DispId(0x2b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
        IDdsDiagramConnector DragCreateConnector([In, MarshalAs(UnmanagedType.BStr)] string ProgID, [In, MarshalAs(UnmanagedType.BStr)] string LineRouteStyle);
        [DispId(0x2c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SelectAll([In] DdsSelect SelectFlag);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2d)]
        void ClipboardCopy();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2e)]
        void ClipboardPaste();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2f)]
        void PointToGridPoint([In, Out] ref int X, [In, Out] ref int Y);
        [DispId(0x30), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ZoomToFit([In] short MinZoom, [In] short MaxZoom, [In] short BorderPercent, [In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObjects DiagramObjects);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x32)]
        void RefreshViewNotification();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x33), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void OnSetFocus();
        [DispId(0x34), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearSelectChangeList();
        [DispId(0x35), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PrintDiagram([In, MarshalAs(UnmanagedType.BStr)] string DocumentName, [In] bool ShowDialog);
        [DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
        IDdsDiagramShape CreateShape([In, MarshalAs(UnmanagedType.BStr)] string ProgID, [In] bool Visible, [In] int X, [In] int Y);
        [DispId(0x25), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
        IDdsDiagramConnector CreateConnector([In, MarshalAs(UnmanagedType.BStr)] string ProgID, [In] bool Visible, [In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject Src, [In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject Dest);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x37)]
        void PageBreakReset();
        [DispId(0x39), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PrintSetup();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3a)][return: ComAliasName("VALLAVIK.LONG_PTR")]
        int DiagramToEnhMetaFile();
        [return: MarshalAs(UnmanagedType.Interface)][DispId(0x3b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        IDdsDiagramObjects CreateIDdsDiagramObjects();
        [DispId(60), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
        IDdsPoints CreateIDdsPoints();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3d)][return: MarshalAs(UnmanagedType.Interface)]
        IDdsDiagramObject HitTest([In] int X, [In] int Y, [In] bool IgnoreSelectionHandles);
        [DispId(0x3e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int PixelInHimetricX([In] int HimetricX);
        [DispId(0x3f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int PixelInHimetricY([In] int HimetricY);
        [DispId(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int HimetricInPixelX([In] int PixelsX);
        [DispId(0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int HimetricInPixelY([In] int PixelsY);
        [DispId(0x42), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ScreenPixelToHimetric([In, Out] ref int X, [In, Out] ref int Y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x43)]
        void HimetricToScreenPixel([In, Out] ref int X, [In, Out] ref int Y);
        [return: MarshalAs(UnmanagedType.Interface)][DispId(0x44), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        IDdsDiagramShape Group([In, MarshalAs(UnmanagedType.BStr)] string ProgID, [In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObjects GroupMembers);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x45)]
        void Ungroup([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramShape GroupShape);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x48)]
        void BoundingRect([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObjects DiagramObjects, [In, Out] ref int X, [In, Out] ref int Y, [In, Out] ref int Width, [In, Out] ref int Height);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x31)][return: MarshalAs(UnmanagedType.Interface)]
        IDdsDiagramConnector DragCreateConnectorFromPos([In, MarshalAs(UnmanagedType.BStr)] string ProgID, [In, MarshalAs(UnmanagedType.BStr)] string LineRouteStyle, [In] int X, [In] int Y);
        [DispId(80), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetCurrentPrinter([In, ComAliasName("VALLAVIK.LONG_PTR")] int DEVNAMES, [In, ComAliasName("VALLAVIK.LONG_PTR")] int DEVMODE);
        [DispId(0x51), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetCurrentPrinter([ComAliasName("VALLAVIK.LONG_PTR")] out int DEVNAMES, [ComAliasName("VALLAVIK.LONG_PTR")] out int DEVMODE);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60)]
        void SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string bsFilePath);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x61)]
        void LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string bsFilePath);
        [DispId(0x63), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        void SetCompUiMgr([MarshalAs(UnmanagedType.IUnknown), In] object lpUnk);
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
        void SetInPlaceCompUiMgr([MarshalAs(UnmanagedType.IUnknown), In] object lpUnk);
    }

    /// <summary>
    /// The same ComImport rules as IDdsDiagram apply: declaration order fixes vtable slots. In
    /// every property the getter is declared before the setter and takes the earlier slot, so
    /// swapping accessors misroutes calls.
    /// </summary>
    [ComImport, Guid("E205BEA2-692D-11D2-8D1B-006008319779"), TypeLibType(0x10c0)]
    public interface IDdsDiagramConnector
    {
        [DispId(0x14b5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ResetRoute();
        /// <summary>
        /// HitResult, Index1 and Index2 are out here, so callers need not initialize them. The
        /// connector control's method of the same name takes them by ref instead.
        /// </summary>
        [DispId(0x14b8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void QueryHitResultForEdit([In] int X, [In] int Y, [In] short Keys, out DdsConnectorHitResult HitResult, out int Index1, out int Index2);

        /// <summary>
        /// Only a getter is declared, so assigning this property does not compile. The property is
        /// named after its own interface type.
        /// </summary>
        [DispId(0x14b9)]
        IDdsDiagramObject IDdsDiagramObject { [DispId(0x14b9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(0x14ba)]
        IDdsDiagramObject Src
        {
            // Getter and setter repeat the property's DispId. IDispatch callers tell them apart by
            // invoke kind, not by id.
            [DispId(0x14ba), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)] get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][param: In, MarshalAs(UnmanagedType.Interface)][DispId(0x14ba)] set;
        }

        [DispId(0x14bb)]
        IDdsDiagramObject Dest
        {
            [DispId(0x14bb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)] get;
            [DispId(0x14bb)][param: In, MarshalAs(UnmanagedType.Interface)][MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }

        /// <summary>
        /// The attach point indexes are separate int properties, so changing Src or Dest does not
        /// assign them through this interface.
        /// </summary>
        [DispId(0x14bc)]
        int SrcAttachPointIndex
        {
            [DispId(0x14bc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [DispId(0x14bc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][param: In] set;
        }

        [DispId(0x14bd)]
        int DestAttachPointIndex
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x14bd)] get;
            [DispId(0x14bd), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][param: In] set;
        }

        /// <summary>
        /// The route travels as IDdsPoints, the type that IDdsDiagram.CreateIDdsPoints returns, so
        /// a new route can be built there and assigned here.
        /// </summary>
        [DispId(0x14b6)]
        IDdsPoints LineRoute
        {
            [DispId(0x14b6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)] get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x14b6)][param: In, MarshalAs(UnmanagedType.Interface)] set;
        }

        /// <summary>
        /// This property is getter-only, like Virtual below; both can be read but not assigned.
        /// </summary>
        [DispId(0x14be)]
        IDdsDiagramConnector RelatedConnector { [DispId(0x14be), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(0x14bf)]
        bool Virtual { [DispId(0x14bf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        /// <summary>
        /// A BSTR string of the same kind that DragCreateConnector and DragCreateConnectorFromPos
        /// take as their second argument.
        /// </summary>
        [DispId(0x14c0)]
        string LineRouteStyle
        {
            [return: MarshalAs(UnmanagedType.BStr)][DispId(0x14c0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][param: In, MarshalAs(UnmanagedType.BStr)][DispId(0x14c0)] set;
        }

        /// <summary>
        /// This and the two edit properties after it are enums marshalled as their underlying
        /// integers. Each has a getter and a setter that share one DispId.
        /// </summary>
        [DispId(0x14c1)]
        DdsSegmentEditMode SegmentEditMode
        {
            [DispId(0x14c1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [param: In][DispId(0x14c1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }

        [DispId(0x14c2)]
        DdsBendpointEditMode BendpointEditMode
        {
            [DispId(0x14c2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [param: In][DispId(0x14c2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }

        [DispId(0x14c3)]
        DdsBendpointVisibility BendpointVisibility
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x14c3)] get;
            [param: In][DispId(0x14c3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set;
        }
    }

    /// <summary>
    /// The DispIds here differ from IDdsDiagramConnector's, for example LineRoute is 0x157d rather
    /// than 0x14b6. Late-bound calls need the id of the interface actually in use.
    /// </summary>
    [Guid("4AAAEBB4-54F5-11D3-8DCE-00C04F612335"), TypeLibType(0x10d0), ComImport]
    public interface IDdsDiagramConnectorControl
    {
        [DispId(0x157d)]
        IDdsPoints LineRoute
        {
            [DispId(0x157d)][return: MarshalAs(UnmanagedType.Interface)][MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get;
            [param: MarshalAs(UnmanagedType.Interface)][MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][param: In][DispId(0x157d)] set;
        }

        /// <summary>
        /// Unlike the connector's method of this name, the three results are ref In/Out. C#
        /// requires them to be initialized, and their values are sent to the component before being
        /// overwritten.
        /// </summary>
        [DispId(0x157f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void QueryHitResultForEdit([In] int X, [In] int Y, [In] short Keys, [In, Out] ref DdsConnectorHitResult HitResult, [In, Out] ref int Index1, [In, Out] ref int Index2);

        /// <summary>
        /// The answer comes back through a ref bool rather than a return value, so it must be
        /// initialized first. It marshals as VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1580)]
        void LineInRect([In] int X, [In] int Y, [In] int Width, [In] int Height, [In, Out] ref bool LineInRect);

        /// <summary>
        /// Takes a connector by interface and returns the points as a new IDdsPoints reference.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)][MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1581)]
        IDdsPoints QueryValidAttachPoints([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramConnector DiagramConnector);

        /// <summary>
        /// AttachPoints is ref with In and Out, so the component may replace the reference itself.
        /// Re-read the variable after the call rather than keeping the old reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1582)]
        void UpdateAttachPoints([MarshalAs(UnmanagedType.Interface), In, Out] ref IDdsPoints AttachPoints);
    }
}

/*
 * Declares the COM dual interface for a custom polyline end-type shape. Through it managed code
 * reads and sets the shape's points, type, pen and fill colors with their color styles, and pen
 * width. Calls go either through the vtable or late-bound through IDispatch by each member's
 * DispId, so a getter and its setter share one dispatch ID.
 */
namespace VALLAVIK;

using System;
using System.Runtime.InteropServices;

[ComImport()]
[Guid("9E84A028-1A02-11D3-BAA2-00C04F72FB4E")]
[InterfaceType(ComInterfaceType.InterfaceIsDual)]
[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
public interface IDdsPolylineCustomEndTypeShape
{
    /// <summary>
    /// Non-browsable, so type-library browsers hide it; the result comes back marshaled as a COM
    /// interface pointer.
    /// </summary>
    [DispId(1)]
    [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
    [return: MarshalAs(UnmanagedType.Interface)]
    IDdsPolylineCustomEndTypeShape Clone();

    [DispId(2)]
    IDdsPoints Points { [DispId(2)][return: MarshalAs(UnmanagedType.Interface)] get; [DispId(2)][param: MarshalAs(UnmanagedType.Interface)] set; }

    [DispId(3)]
    DdsPolylineCustomEndTypeShape Type { [DispId(3)] get; [DispId(3)] set; }

    /// <summary>
    /// The uint carries the stdole OLE_COLOR value unchanged, and FillColor below uses the same
    /// alias.
    /// </summary>
    [DispId(4)]
    [ComAliasName("stdole.OLE_COLOR")]
    uint PenColor { [DispId(4)][return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(4)][param: ComAliasName("stdole.OLE_COLOR")] set; }

    [DispId(5)]
    DdsPolylineCustomEndTypeColorStyle PenColorStyle { [DispId(5)] get; [DispId(5)] set; }

    [DispId(6)]
    [ComAliasName("stdole.OLE_COLOR")]
    uint FillColor { [DispId(6)][return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(6)][param: ComAliasName("stdole.OLE_COLOR")] set; }

    [DispId(7)]
    DdsPolylineCustomEndTypeColorStyle FillColorStyle { [DispId(7)] get; [DispId(7)] set; }

    [DispId(8)]
    short PenWidth { [DispId(8)] get; [DispId(8)] set; }

    /// <summary>
    /// Both accessors are non-browsable, so this value is hidden from type-library browsers.
    /// </summary>
    [DispId(9)]
    [ComAliasName("VALLAVIK.LONG_PTR")]
    int Struct { [DispId(9)][TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)][return: ComAliasName("VALLAVIK.LONG_PTR")] get; [DispId(9)][TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)][param: ComAliasName("VALLAVIK.LONG_PTR")] set; }
}

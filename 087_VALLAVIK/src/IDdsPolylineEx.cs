/*
 * Extends the IDdsPolyline COM dual interface with custom source and destination end types, a
 * factory for them, an adornments accessor and a pen width. Members marked new restate base
 * properties under their base dispatch IDs so this interface exposes them directly. Dispatch IDs
 * 18 to 22 are the added members.
 */
namespace VALLAVIK;

using System;
using System.Reflection;
using System.Runtime.InteropServices;

[ComImport()]
[Guid("D95F6655-967B-4A63-A044-4F06349B1F84")]
[InterfaceType(ComInterfaceType.InterfaceIsDual)]
[DefaultMember("Rendition")]
[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
public interface IDdsPolylineEx : IDdsPolyline
{
    [DispId(1)]
    new DdsPolylineEndType DestEndType { [DispId(1)] get; [DispId(1)] set; }

    [DispId(2)]
    new DdsPolylineEndType SrcEndType { [DispId(2)] get; [DispId(2)] set; }

    [DispId(7)]
    [ComAliasName("stdole.OLE_COLOR")]
    new uint Color { [DispId(7)][return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(7)][param: ComAliasName("stdole.OLE_COLOR")] set; }

    [DispId(8)]
    new DdsPolylineLineType LineType { [DispId(8)] get; [DispId(8)] set; }

    /// <summary>
    /// Dispatch ID 0 marks the default value and matches the DefaultMember attribute, so late-bound
    /// calls that name no member reach Rendition.
    /// </summary>
    [DispId(0)]
    new DdsPolylineRendition Rendition { [DispId(0)] get; [DispId(0)] set; }

    [DispId(18)]
    IDdsPolylineCustomEndType SrcCustomEndType { [DispId(18)][return: MarshalAs(UnmanagedType.Interface)] get; [DispId(18)][param: MarshalAs(UnmanagedType.Interface)] set; }

    [DispId(19)]
    IDdsPolylineCustomEndType DestCustomEndType { [DispId(19)][return: MarshalAs(UnmanagedType.Interface)] get; [DispId(19)][param: MarshalAs(UnmanagedType.Interface)] set; }

    /// <summary>
    /// Returns an object of the type that SrcCustomEndType and DestCustomEndType accept.
    /// </summary>
    [DispId(20)]
    [return: MarshalAs(UnmanagedType.Interface)]
    IDdsPolylineCustomEndType CreateIDdsPolylineCustomEndType();

    [DispId(21)]
    IDdsPolylineAdornments IDdsPolylineAdornments { [DispId(21)][return: MarshalAs(UnmanagedType.Interface)] get; }

    [DispId(22)]
    short PenWidth { [DispId(22)] get; [DispId(22)] set; }
}

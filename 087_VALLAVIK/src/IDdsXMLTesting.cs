/*
 * Declares a hidden COM interface that moves diagram content as XML strings, either out from the
 * current selection or whole diagram, or in by pasting or by building a new Diagram.
 */
namespace VALLAVIK;

using System;
using System.Runtime.InteropServices;

[TypeLibType(TypeLibTypeFlags.FHidden)]
[Guid("2F944FC9-1ACE-4C41-AAE7-0C6BE603728E")]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
[ComImport()]
public interface IDdsXMLTesting
{
    /// <summary>
    /// PreserveSig takes each native return as the value itself, so no HRESULT is checked and
    /// failures raise no exceptions.
    /// </summary>
    [return: MarshalAs(UnmanagedType.BStr)]
    [PreserveSig]
    string GetXMLForCurrentSelection();

    [PreserveSig]
    void PasteXML([MarshalAs(UnmanagedType.BStr)] string bstrXML);

    [return: MarshalAs(UnmanagedType.BStr)]
    [PreserveSig]
    string GetXMLForDiagram();

    [return: MarshalAs(UnmanagedType.Interface)]
    [PreserveSig]
    Diagram CreateDiagramFromXML([MarshalAs(UnmanagedType.BStr)] string bstrXML);
}

/*
 * Places report objects into a section and removes them again. Each Add or import call takes a
 * Left and Top position and returns the interface of the created object for further setup. The
 * line and box calls also take a right and bottom edge and an optional end section. The objects
 * can be fields, text, pictures, subreports, charts, cross-tabs, summaries and unbound fields.
 */
namespace CRAXDRT
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("AF376806-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType((short) 0x10d0), ComImport]
    public interface ISection
    {
        /// <summary>
        /// Field is passed as a VARIANT, so a wrong kind of value shows up only as a failing native
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1ce)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FieldObject AddFieldObject([In, MarshalAs(UnmanagedType.Struct)] object Field, [In] int Left, [In] int Top);
        /// <summary>
        /// formatText is optional. A C# caller that doesn't need it can pass Type.Missing.
        /// </summary>
        [DispId(0x1cf), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TextObject AddTextObject([In, MarshalAs(UnmanagedType.BStr)] string pText, [In] int Left, [In] int Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object formatText);
        [DispId(0x229), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        BlobFieldObject AddBlobFieldObject([In, MarshalAs(UnmanagedType.Struct)] object Field, [In] int Left, [In] int Top);
        [DispId(0x22b), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FieldObject AddSpecialVarFieldObject([In] CRSpecialVarType specialVarType, [In] int Left, [In] int Top);
        [DispId(560), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        SubreportObject AddSubreportObject([In, MarshalAs(UnmanagedType.BStr)] string pSubreportName, [In] int Left, [In] int Top);
        /// <summary>
        /// Unlike AddSubreportObject, this takes the name of a file to import rather than a
        /// subreport name.
        /// </summary>
        [DispId(0x231), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        SubreportObject ImportSubreport([In, MarshalAs(UnmanagedType.BStr)] string subreportFileName, [In] int Left, [In] int Top);
        /// <summary>
        /// reportObject is a VARIANT rather than a typed interface, so any object reference can be
        /// passed in.
        /// </summary>
        [DispId(0x22a), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteObject([In, MarshalAs(UnmanagedType.Struct)] object reportObject);
        /// <summary>
        /// Right and Bottom give the far corner. pEndSection is optional and may name another
        /// section.
        /// </summary>
        [DispId(0x22e), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        LineObject AddLineObject([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pEndSection);
        [DispId(0x22f), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        BoxObject AddBoxObject([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pEndSection);
        [DispId(0x22d), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CrossTabObject AddCrossTabObject([In] int Left, [In] int Top);
        [DispId(0x22c), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        OleObject AddPictureObject([In, MarshalAs(UnmanagedType.BStr)] string pImageFilePath, [In] int Left, [In] int Top);
        /// <summary>
        /// The graph data type comes before the position. The optional pCrossTabObject travels as a
        /// VARIANT.
        /// </summary>
        [DispId(0x232), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        GraphObject AddGraphObject([In] CRGraphDataType graphDataType, [In] int Left, [In] int Top, [MarshalAs(UnmanagedType.Struct), Optional, In] object pCrossTabObject);
        /// <summary>
        /// SummaryType sits before Left and Top. The last argument is an optional VARIANT holding a
        /// second field or factor.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1df)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FieldObject AddSummaryFieldObject([In, MarshalAs(UnmanagedType.Struct)] object Field, [In] CRSummaryType SummaryType, [In] int Left, [In] int Top, [Optional, MarshalAs(UnmanagedType.Struct), In] object secondSummaryFieldOrFactor);
        [DispId(0x214), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FieldObject AddUnboundFieldObject([In, ComAliasName("CRAXDRT.CRFieldValueType")] CRFieldValueType ValueType, [In] int Left, [In] int Top);
    }
}

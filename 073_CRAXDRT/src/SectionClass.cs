/*
 * Wraps a COM report section and its event source. Each Add method places a new object at Left,
 * Top (lines and boxes also take Right, Bottom) and returns that object's interface for further
 * setup. DeleteObject removes an object. ComSourceInterfaces names ISectionEvent as the outgoing
 * interface, and ISectionEvent_Event lets managed code subscribe to its events with +=.
 */
namespace CRAXDRT
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AF3768D4-6120-4E28-96DD-63FD2DC27B7A"), ClassInterface((short) 0), ComSourceInterfaces("CRAXDRT.ISectionEvent\0\0")]
    public partial class SectionClass : ISection, Section, ISectionEvent_Event
    {
        /// <summary>
        /// Field is a VARIANT, so a field-definition object can be passed. The coordinates are
        /// plain ints whose units the COM side defines.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1ce)] [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FieldObject AddFieldObject([MarshalAs(UnmanagedType.Struct), In] object Field, [In] int Left, [In] int Top);
        /// <summary>
        /// formatText is Optional, so callers may leave it out. In that case a missing VARIANT is
        /// sent and the COM object uses its own handling.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1cf)] [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TextObject AddTextObject([MarshalAs(UnmanagedType.BStr), In] string pText, [In] int Left, [In] int Top, [MarshalAs(UnmanagedType.Struct), Optional, In] object formatText);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x229)] [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern BlobFieldObject AddBlobFieldObject([In, MarshalAs(UnmanagedType.Struct)] object Field, [In] int Left, [In] int Top);
        /// <summary>
        /// This takes an enum value instead of a field object, yet returns the same FieldObject
        /// interface as AddFieldObject.
        /// </summary>
        [DispId(0x22b), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FieldObject AddSpecialVarFieldObject([In] CRSpecialVarType specialVarType, [In] int Left, [In] int Top);
        /// <summary>
        /// AddSubreportObject takes a subreport name, while ImportSubreport takes a file name. Both
        /// return a SubreportObject.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x230)]
        public virtual extern SubreportObject AddSubreportObject([In, MarshalAs(UnmanagedType.BStr)] string pSubreportName, [In] int Left, [In] int Top);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x231)] [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SubreportObject ImportSubreport([In, MarshalAs(UnmanagedType.BStr)] string subreportFileName, [In] int Left, [In] int Top);
        /// <summary>
        /// The object is taken as a VARIANT, so any of the interfaces returned by the Add methods
        /// fits the signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x22a)]
        public virtual extern void DeleteObject([MarshalAs(UnmanagedType.Struct), In] object reportObject);
        /// <summary>
        /// Lines and boxes take two corner points. pEndSection is Optional and may be omitted.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x22e)]
        public virtual extern LineObject AddLineObject([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [MarshalAs(UnmanagedType.Struct), Optional, In] object pEndSection);
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x22f)]
        public virtual extern BoxObject AddBoxObject([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [MarshalAs(UnmanagedType.Struct), Optional, In] object pEndSection);
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x22d)]
        public virtual extern CrossTabObject AddCrossTabObject([In] int Left, [In] int Top);
        /// <summary>
        /// This takes an image file path but returns OleObject, not a picture-specific type.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x22c)]
        public virtual extern OleObject AddPictureObject([MarshalAs(UnmanagedType.BStr), In] string pImageFilePath, [In] int Left, [In] int Top);
        /// <summary>
        /// graphDataType is an enum argument, and pCrossTabObject is Optional.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x232)]
        public virtual extern GraphObject AddGraphObject([In] CRGraphDataType graphDataType, [In] int Left, [In] int Top, [MarshalAs(UnmanagedType.Struct), Optional, In] object pCrossTabObject);
        /// <summary>
        /// secondSummaryFieldOrFactor is an Optional VARIANT, so it can hold either an object or a
        /// number alongside the chosen SummaryType.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1df)]
        public virtual extern FieldObject AddSummaryFieldObject([MarshalAs(UnmanagedType.Struct), In] object Field, [In] CRSummaryType SummaryType, [In] int Left, [In] int Top, [MarshalAs(UnmanagedType.Struct), Optional, In] object secondSummaryFieldOrFactor);
        /// <summary>
        /// This creates a field from a value type alone, with no source field argument.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x214)]
        public virtual extern FieldObject AddUnboundFieldObject([In, ComAliasName("CRAXDRT.CRFieldValueType")] CRFieldValueType ValueType, [In] int Left, [In] int Top);
    }
}

/*
 * Binds the COM interface of one object placed on a report. It exposes the object's name, kind,
 * position and size, the line style of each edge, its colors, suppression and page-break
 * behaviour, its CSS class, and its condition formulas by formula type. Each property has a getter
 * and, unless it is read-only, a setter. Both accessors carry the property's own DispId, which is
 * how late-bound callers reach one member for both reading and writing. The interface has no
 * interface-type attribute, so it is treated as dual, and the order of its members also fixes the
 * vtable layout.
 */
namespace CRAXDRT
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType((short) 0x10d0), ComImport, Guid("AF376808-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IReportObject
    {
        /// <summary>
        /// The property and both of its accessors share one DispId. The string crosses as a BSTR in
        /// each direction.
        /// </summary>
        [DispId(-800)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] [DispId(-800), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(-800), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// Kind and Parent have only getters, so a .NET caller cannot assign them.
        /// </summary>
        [DispId(0x65)]        CRObjectKind Kind { [DispId(0x65), MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Left, Top, Width and Height are plain ints with setters. No range or unit is enforced
        /// here, so the values pass straight to the COM side.
        /// </summary>
        [DispId(0x66)]        int Left { [DispId(0x66), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x66), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x67)]        int Top { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x67)] get; [DispId(0x67), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x68)]        int Width { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68)] get; [DispId(0x68), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x69)]        int Height { [DispId(0x69), MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x69)] [param: In] set; }
        /// <summary>
        /// The four edge line styles share the CRLineStyle enum and can each be set independently.
        /// </summary>
        [DispId(0x6a)]        CRLineStyle LeftLineStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6a)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6a)] [param: In] set; }
        [DispId(0x6b)]        CRLineStyle RightLineStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6b)] get; [DispId(0x6b), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x6c)]        CRLineStyle TopLineStyle { [DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x6d)]        CRLineStyle BottomLineStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6d)] get; [DispId(0x6d), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x6f)]        bool HasDropShadow { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6f)] get; [DispId(0x6f), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// Colors are uint values aliased to OLE_COLOR in the type library, so a color is a 32-bit
        /// unsigned value rather than a System.Drawing.Color.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR"), DispId(0x70)]        uint BackColor { [DispId(0x70), MethodImpl(MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x70)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }
        [ComAliasName("stdole.OLE_COLOR"), DispId(0x71)]        uint BorderColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x71)] [return: ComAliasName("stdole.OLE_COLOR")] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [DispId(0x71), MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Returns the containing Section as an interface pointer.
        /// </summary>
        [DispId(100)]        Section Parent { [MethodImpl(MethodImplOptions.InternalCall), DispId(100)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x72)]        bool Suppress { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x72)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x72)] [param: In] set; }
        [DispId(0x73)]        bool CloseAtPageBreak { [DispId(0x73), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x73), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x74)]        bool KeepTogether { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x74)] get; [DispId(0x74), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        /// <summary>
        /// IndexerName gives this indexer the name ConditionFormula. C# code reads it as
        /// obj[formulaType], while COM sees a property named ConditionFormula that takes a VARIANT
        /// argument. The formula string is a BSTR in both directions.
        /// </summary>
        [IndexerName("ConditionFormula"), DispId(760)]
        string this[[In, MarshalAs(UnmanagedType.Struct)] object FormulaType] { [DispId(760), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(760), MethodImpl(MethodImplOptions.InternalCall)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// A read-write string marshaled as a BSTR.
        /// </summary>
        [DispId(0x225)]        string CssClass { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x225)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x225)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
    }
}

/*
 * Groups string identifiers for diagram, layout, routing and control types; the class is abstract,
 * so it can only hold these constants and cannot be instantiated.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    /// <summary>
    /// The type library flags hide this class and restrict it from macro and scripting callers.
    /// </summary>
    [Guid("8C61784B-EBB7-11D2-BA94-00C04F72FB4E")]
    [TypeLibType(TypeLibTypeFlags.FHidden|TypeLibTypeFlags.FRestricted)]
    public abstract class DDS_Constants
    {
        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_DIAGRAM = @"VALLAVIK.Diagram";

        /// <summary>
        /// All three circular constants share the value VALLAVIK.Oblique, so a string comparison
        /// cannot tell which of them was meant.
        /// </summary>
        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_CIRCULAR_LAYOUTSTYLE = @"VALLAVIK.Oblique";

        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_CIRCULAR_AUTOLAYOUT = @"VALLAVIK.Oblique";

        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_CIRCULAR_LINEROUTING = @"VALLAVIK.Oblique";

        /// <summary>
        /// Likewise, the three rectilinear constants all equal VALLAVIK.Rectilinear.
        /// </summary>
        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_RECTILINEAR_LAYOUTSTYLE = @"VALLAVIK.Rectilinear";

        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_RECTILINEAR_AUTOLAYOUT = @"VALLAVIK.Rectilinear";

        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_RECTILINEAR_LINEROUTING = @"VALLAVIK.Rectilinear";

        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_TEXT_CONTROL = @"VALLAVIK.Text";

        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_ICON_CONTROL = @"VALLAVIK.Icon";

        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_POLYLINE_CONTROL = @"VALLAVIK.Polyline";

        [MarshalAs(UnmanagedType.LPWStr)]
        public const string DDS_GENSHAPE_CONTROL = @"VALLAVIK.GenShape";
    }
}

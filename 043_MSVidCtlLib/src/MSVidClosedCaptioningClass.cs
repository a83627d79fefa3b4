/*
 * Wraps the native COM class with this Guid. `IsEqualDevice` is public. The IMSVidClosedCaptioning
 * members are implemented explicitly, so they are reachable only through a reference of that
 * interface type. Every member forwards to the native object, and strings come back as BSTRs
 * converted to managed strings.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), ComImport, DefaultMember("Name"), Guid("7F9CB14D-48E4-43B6-9346-1AEBC39C64D3"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class MSVidClosedCaptioningClass : IMSVidClosedCaptioning2, MSVidClosedCaptioning, IMSVidClosedCaptioning
    {
        // Methods
        [DispId(0x90)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// Needs an IMSVidClosedCaptioning reference. The public `IsEqualDevice` above serves
        /// class-typed callers.
        /// </summary>
        extern bool IMSVidClosedCaptioning.IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);

        // Properties
        extern string IMSVidClosedCaptioning.Name { [return: MarshalAs(UnmanagedType.BStr)] get; }
        extern int IMSVidClosedCaptioning.Status { get; }
        /// <summary>
        /// `Power` and `Enable` are the only read-write properties here. Setting one forwards the
        /// value to the native object.
        /// </summary>
        extern bool IMSVidClosedCaptioning.Power { get; [param: In] set; }
        extern string IMSVidClosedCaptioning.Category { [return: MarshalAs(UnmanagedType.BStr)] get; }
        extern string IMSVidClosedCaptioning.ClassID { [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Marked restricted and hidden in the type library. They return raw Guids, while
        /// `Category` and `ClassID` return strings.
        /// </summary>
        extern Guid IMSVidClosedCaptioning._Category { [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)] get; }
        extern Guid IMSVidClosedCaptioning._ClassID { [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)] get; }
        extern bool IMSVidClosedCaptioning.Enable { get; [param: In] set; }
    }
}

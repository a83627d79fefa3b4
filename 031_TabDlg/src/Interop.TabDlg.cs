/*
 * Declares a managed COM import of a tab control class, plus two enums of its constants. None of
 * the class's methods has a managed body: each is extern with InternalCall, so the runtime
 * forwards every call to the COM object identified by the Guid. DispId values bind each method to
 * a dispatch slot, and property accessors appear as get_, set_ and let_ methods that share one
 * DispId.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace TabDlg
{

	/// <summary>
	/// SSTabClass wraps the CoClass SSTab.
	/// </summary>
	[ComSourceInterfaces(typeof(DSSTabCtlEvents))]
	[TypeLibType(38)]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("BDC217C5-ED16-11CD-956C-0000C04E4C0A")]
	[ComImport]
	public class SSTabClass : ISSTabCtl, SSTab, DSSTabCtlEvents_Event
	{
        /// <summary>
        /// DispId -552 is the standard dispatch id for AboutBox, and TypeLibFunc 0x40 marks it
        /// hidden. PreserveSig keeps a failing HRESULT from being turned into an exception.
        /// </summary>
        [DispId(-552)]
        [TypeLibFunc((short)0x40)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AboutBox();
        /// <summary>
        /// A let_ method is the property-put form, which assigns by value, while a set_ method is
        /// the put-by-reference form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(6)]
        public virtual extern void let_Picture([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppPicture);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(13)]

        public virtual extern void let_MouseIcon
            ([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")]
stdole.IPictureDisp ppMouseIcon);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1552)]

        public virtual extern void OLEDrag();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(14)]

        [return: MarshalAs(UnmanagedType.Interface)]
        [return: ComAliasName("stdole.IPictureDisp")]
        public virtual extern stdole.IPictureDisp get_TabPicture(
          [In]short Index);

        /// <summary>
        /// TabPicture has both put forms under DispId 14, and Index selects the tab whose picture
        /// changes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(14)]

        public virtual extern void let_TabPicture(
          [In]short Index, [In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppTabPicture);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(14)]

        public virtual extern void set_TabPicture(
          [In]short Index, [In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppTabPicture);

        /// <summary>
        /// Tab indexes are passed as 16-bit shorts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(16)]

        public virtual extern bool get_TabEnabled(
          [In]short sIndex);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(16)]

        public virtual extern void set_TabEnabled(
          [In]short sIndex, [In]bool pbTabEnabled);

        /// <summary>
        /// The caption comes back as a BSTR and is marshalled to a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(17)]
        [return: MarshalAs(UnmanagedType.BStr)]

        public virtual extern string get_TabCaption(
          [In]short sIndex);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(17)]

        public virtual extern void set_TabCaption(
          [In]short sIndex, [In]
          [MarshalAs(UnmanagedType.BStr)]
          string pbstrTabCaption);


	}
    /// <summary>
    /// The values are implicit, so ssStyleTabbedDialog is 0 and ssStylePropertyPage is 1.
    /// </summary>
    [Guid("CC5287BF-D932-0099-95A7-0000C04D4C0A")]
    public enum StyleConstants
    {
        ssStyleTabbedDialog,
        ssStylePropertyPage,
    }

    /// <summary>
    /// The values run from 0 to 3 in declaration order (Top 0, Right 3), so reordering the members
    /// changes their numbers.
    /// </summary>
    [Guid("CC5287BF-E932-0099-95A7-0000C04D4C0A")]
    public enum TabOrientationConstants
    {
        ssTabOrientationTop,
        ssTabOrientationBottom,
        ssTabOrientationLeft,
        ssTabOrientationRight,
    }
}

/*
 * Declares the COM interface through which managed code drives an option group control of the
 * host; calls go through COM interop to the underlying object, not to any managed body. The first
 * block repeats the members of Office.IAccessible, because COM interop does not place inherited
 * interface members in the derived interface's vtable. The remaining members act on the control
 * itself. No InterfaceType is given, so the interface is treated as dual: a call may go through
 * its vtable slot in declaration order or through IDispatch by DispId. Inserting, removing or
 * reordering members shifts the slots of every later member and breaks early-bound calls.
 */
namespace Access
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Represents a Microsoft Access option group control.
    /// </summary>
    [ComImport, 
     Guid("3B06E956-E47C-11CD-8701-00AA003F0F07"), 
     TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible)]
    public interface _OptionGroup : Office.IAccessible
    {
        /// <summary>
        /// Every member carries InternalCall with a runtime code type, so the runtime supplies the
        /// call and there is no managed body. The optional varChild selects the element being
        /// queried and is marshalled as a VARIANT, while the name comes back as a BSTR.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440), DispId(-5003)]
        string get_accName([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [TypeLibFunc((short) 0x440), DispId(-5004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string get_accValue([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(-5005)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440)]
        string get_accDescription([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.Struct)]
        [TypeLibFunc((short) 0x440), DispId(-5006)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object get_accRole([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(-5007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440)]
        object get_accState([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [TypeLibFunc((short) 0x440), DispId(-5008)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string get_accHelp([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// The help topic number comes back as the return value and the help file path through the
        /// out BSTR, so both come from one call.
        /// </summary>
        [DispId(-5009)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440)]
        int get_accHelpTopic([MarshalAs(UnmanagedType.BStr)] out string pszHelpFile, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440), DispId(-5010)]
        string get_accKeyboardShortcut([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440), DispId(-5013)]
        string get_accDefaultAction([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [DispId(-5014)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440)]
        void accSelect([In] int flagsSelect, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// The four out values receive left, top, width and height, in that order, for the element
        /// selected by varChild.
        /// </summary>
        [DispId(-5015)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440)]
        void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// The start element and the result both travel as VARIANTs, so the caller receives a plain
        /// object and must inspect or cast it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(-5016)]
        [TypeLibFunc((short) 0x440)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object accNavigate([In] int navDir, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varStart);
        /// <summary>
        /// This is the only accessibility member here without a child selector: it takes integer
        /// coordinates and returns the element found there as a VARIANT.
        /// </summary>
        [DispId(-5017)]
        [TypeLibFunc((short) 0x440)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object accHitTest([In] int xLeft, [In] int yTop);
        [TypeLibFunc((short) 0x440), DispId(-5018)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void accDoDefaultAction([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// Shares DispId -5003 with get_accName, so dispatch clients see one property with a get
        /// and a put. The child selector comes first and the new name second.
        /// </summary>
        [DispId(-5003)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440)]
        void set_accName([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild, [MarshalAs(UnmanagedType.BStr), In, Optional] string pszName);
        [TypeLibFunc((short) 0x440), DispId(-5004)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_accValue([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild, [In, Optional, MarshalAs(UnmanagedType.BStr)] string pszValue);
        /// <summary>
        /// From here on the members act on the control itself. Their DispIds are unrelated to the
        /// accessibility block, and their vtable slots still follow declaration order after it.
        /// </summary>
        [DispId(0x860)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Undo();
        [DispId(0x867)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SizeToFit();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x7d2)]
        void Requery();
        /// <summary>
        /// Goto has a different TypeLibFunc flag value from the accessibility members. That
        /// attribute only describes type-library metadata and does not change how the call is made.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(0x40), DispId(0x7d7)]
        void Goto();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x7d6)]
        void SetFocus();
        /// <summary>
        /// Sends the expression as a BSTR and the params arguments as a SAFEARRAY of VARIANTs, so a
        /// C# caller can list extra arguments directly. With no extra arguments, an empty array is
        /// sent.
        /// </summary>
        [DispId(-5)]
        [TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object _Evaluate([MarshalAs(UnmanagedType.BStr), In] string bstrExpr, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT), In] params object[] ppsa);
    }
}

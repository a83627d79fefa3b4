/*
 * Declares the COM interface for a page control of the host, laid out like the option group
 * interface: the Office.IAccessible members are repeated first, then come the control operations.
 * Calls have no managed body and reach the COM object either through vtable slots in declaration
 * order or by DispId, since the interface defaults to dual. Its control members are fewer and in a
 * different order: there is no Undo, and SizeToFit and _Evaluate come before Requery. Member lists
 * therefore must not be copied between the two interfaces.
 */
namespace Access
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Represents a Microsoft Access page control.
    /// </summary>
    [ComImport, 
     Guid("3B06E974-E47C-11CD-8701-00AA003F0F07"), 
     TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible)]
    public interface _Page : Office.IAccessible
    {
        /// <summary>
        /// As with the other accessibility getters, varChild selects the element and is marshalled
        /// as a VARIANT, and the name returns as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(-5003)]
        [TypeLibFunc((short) 0x440)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_accName([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440), DispId(-5004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_accValue([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [DispId(-5005)]
        [TypeLibFunc((short) 0x440)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_accDescription([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440), DispId(-5006)]
        object get_accRole([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [TypeLibFunc((short) 0x440), DispId(-5007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_accState([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(-5008)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440)]
        string get_accHelp([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// Returns the help topic number and fills the help file path through the out string in the
        /// same call.
        /// </summary>
        [TypeLibFunc((short) 0x440), DispId(-5009)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int get_accHelpTopic([MarshalAs(UnmanagedType.BStr)] out string pszHelpFile, [Optional, In, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440), DispId(-5010)]
        string get_accKeyboardShortcut([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440), DispId(-5013)]
        string get_accDefaultAction([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [TypeLibFunc((short) 0x440), DispId(-5014)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void accSelect([In] int flagsSelect, [Optional, In, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// The out values are filled in the order left, top, width, height for the element named by
        /// varChild.
        /// </summary>
        [DispId(-5015)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x440)]
        void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [Optional, In, MarshalAs(UnmanagedType.Struct)] object varChild);
        [TypeLibFunc((short) 0x440), DispId(-5016)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object accNavigate([In] int navDir, [Optional, In, MarshalAs(UnmanagedType.Struct)] object varStart);
        /// <summary>
        /// Takes integer coordinates instead of a child selector and returns the element found at
        /// that point as a VARIANT.
        /// </summary>
        [TypeLibFunc((short) 0x440), DispId(-5017)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object accHitTest([In] int xLeft, [In] int yTop);
        [TypeLibFunc((short) 0x440), DispId(-5018)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void accDoDefaultAction([Optional, In, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// Shares DispId -5003 with get_accName so dispatch clients see a single property; the
        /// getter and setter must keep the same DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(-5003)]
        [TypeLibFunc((short) 0x440)]
        void set_accName([Optional, In, MarshalAs(UnmanagedType.Struct)] object varChild, [MarshalAs(UnmanagedType.BStr), Optional, In] string pszName);
        /// <summary>
        /// Pairs with get_accValue under DispId -5004. The new value goes in as a BSTR after the
        /// child selector.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(-5004)]
        [TypeLibFunc((short) 0x440)]
        void set_accValue([Optional, In, MarshalAs(UnmanagedType.Struct)] object varChild, [In, MarshalAs(UnmanagedType.BStr), Optional] string pszValue);
        /// <summary>
        /// SizeToFit comes directly after the accessibility block, and its slot is counted from
        /// there, so inserting a member above it moves it.
        /// </summary>
        [DispId(0x867)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SizeToFit();
        /// <summary>
        /// Sends the expression as a BSTR and the params arguments as a SAFEARRAY of VARIANTs, and
        /// returns the result as a VARIANT. A call with no extra arguments sends an empty array.
        /// </summary>
        [TypeLibFunc(0x40), DispId(-5)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object _Evaluate([MarshalAs(UnmanagedType.BStr), In] string bstrExpr, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT), In] params object[] ppsa);
        /// <summary>
        /// Requery, Goto and SetFocus use the same DispIds as the option group's members of the
        /// same names, so late-bound calls match by name and id. Their vtable slots differ between
        /// the two interfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x7d2)]
        void Requery();
        [TypeLibFunc(0x40), DispId(0x7d7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Goto();
        [DispId(0x7d6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetFocus();
    }
}

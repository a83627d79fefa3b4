/*
 * Wraps an Access command button as a COM import class; every extern member is dispatched by id to
 * the native control, with no managed state in between. It offers the same Active Accessibility
 * members as ComboBoxClass, along with SizeToFit, Requery, Goto, SetFocus and _Evaluate. It lacks
 * the list members Column, ItemData, Dropdown and Undo. Events reach subscribers through the
 * command button event source interface named in ComSourceInterfaces.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Access
{
    [ComImport, TypeLibType((short)0x22), Guid("3B06E94F-E47C-11CD-8701-00AA003F0F07"), ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("Access._CommandButtonEvents\0\0")]
    public partial class CommandButtonClass : _CommandButton, CommandButton, _CommandButtonEvents_Event
    {
        /// <summary>
        /// The ids -5003 to -5018 are the fixed IAccessible ids, and flag 0x440 hides these members
        /// and keeps them out of browsers. Each optional varChild VARIANT names either the button
        /// itself or a child element.
        /// </summary>
        [TypeLibFunc((short)0x440), DispId(-5003), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accName([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [TypeLibFunc((short)0x440), DispId(-5004), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accValue([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName, TypeLibFunc((short)0x440), DispId(-5005)]
        public virtual extern string get_accDescription([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [DispId(-5006), TypeLibFunc((short)0x440), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_accRole([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [SpecialName, TypeLibFunc((short)0x440), DispId(-5007)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_accState([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [SpecialName, DispId(-5008), TypeLibFunc((short)0x440)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accHelp([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// The topic id is the int result, while the help file path returns through the out BSTR
        /// parameter.
        /// </summary>
        [SpecialName, DispId(-5009), TypeLibFunc((short)0x440)]
        public virtual extern int get_accHelpTopic([MarshalAs(UnmanagedType.BStr)] out string pszHelpFile, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [SpecialName, TypeLibFunc((short)0x440), DispId(-5010)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accKeyboardShortcut([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [TypeLibFunc((short)0x440), DispId(-5013), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accDefaultAction([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [DispId(-5014), TypeLibFunc((short)0x440)]
        public virtual extern void accSelect([In] int flagsSelect, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// The location comes back as left, top, width and height in four out parameters instead of
        /// one returned structure.
        /// </summary>
        [DispId(-5015), TypeLibFunc((short)0x440)]
        public virtual extern void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [return: MarshalAs(UnmanagedType.Struct)]
        [TypeLibFunc((short)0x440), DispId(-5016)]
        public virtual extern object accNavigate([In] int navDir, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varStart);
        /// <summary>
        /// Takes the point xLeft, yTop in screen coordinates and returns a VARIANT identifying the
        /// element found there.
        /// </summary>
        [DispId(-5017), TypeLibFunc((short)0x440)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object accHitTest([In] int xLeft, [In] int yTop);
        [DispId(-5018), TypeLibFunc((short)0x440)]
        public virtual extern void accDoDefaultAction([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// set_accName and set_accValue reuse the getters' ids -5003 and -5004, which makes accName
        /// and accValue read-write properties. The new string is the last argument.
        /// </summary>
        [DispId(-5003), TypeLibFunc((short)0x440), SpecialName]
        public virtual extern void set_accName([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild, [In, Optional, MarshalAs(UnmanagedType.BStr)] string pszName);
        [DispId(-5004), TypeLibFunc((short)0x440), SpecialName]
        public virtual extern void set_accValue([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild, [In, Optional, MarshalAs(UnmanagedType.BStr)] string pszValue);
        /// <summary>
        /// Each control action here maps to a positive dispatch id and carries no accessibility
        /// flags, so it stays visible in the type library.
        /// </summary>
        [DispId(0x867)]
        public virtual extern void SizeToFit();
        [DispId(0x7e2)]
        public virtual extern void Requery();
        /// <summary>
        /// Goto carries only the hidden flag 0x40, unlike the accessibility members above, which
        /// are also nonbrowsable.
        /// </summary>
        [DispId(0x7e7), TypeLibFunc((short)0x40)]
        public virtual extern void Goto();
        [DispId(0x7e6)]
        public virtual extern void SetFocus();
        /// <summary>
        /// -5 is the standard evaluate dispatch id. The expression is passed as a BSTR, and params
        /// collects any further arguments into one array for the call.
        /// </summary>
        [TypeLibFunc((short)0x40), DispId(-5)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object _Evaluate([In, MarshalAs(UnmanagedType.BStr)] string bstrExpr, [In] params object[] ppsa);
    }
}

/*
 * Wraps an Access combo box control as a COM import class with no managed code of its own. Each
 * extern member is bound by the interop layer to the native member that has the same dispatch id,
 * so every call goes straight to the live COM object and no state is kept on the managed side. The
 * members fall into three groups: the Active Accessibility members, list and control actions such
 * as Column, ItemData, Dropdown and Requery, and the hidden _Evaluate entry point. The event
 * interface lets handlers subscribe to the control's outgoing events.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Access
{
    /// <summary>
    /// With ClassInterfaceType.None, no managed class interface is generated, so the object is
    /// reached only through the interfaces it lists. TypeLibType 0x22 combines the FCanCreate and
    /// FControl flags. The ComSourceInterfaces string is a null-separated list, ended by a double
    /// null, that names the single event source interface.
    /// </summary>
    [ComImport, TypeLibType((short)0x22), Guid("3B06E95B-E47C-11CD-8701-00AA003F0F07"), ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("Access._ComboBoxEvents\0\0")]
    public class ComboBoxClass : _Combobox, ComboBox, _ComboBoxEvents_Event
    {
        /// <summary>
        /// Dispatch ids -5003 through -5018 are the fixed IAccessible ids. TypeLibFunc 0x440 marks
        /// each of these members as hidden and nonbrowsable. Each optional varChild is marshalled
        /// as a VARIANT that selects either the control itself or one of its child elements.
        /// </summary>
        [SpecialName, TypeLibFunc((short)0x440), DispId(-5003)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accName([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [SpecialName, TypeLibFunc((short)0x440), DispId(-5004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accValue([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [SpecialName, DispId(-5005), TypeLibFunc((short)0x440)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accDescription([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [SpecialName, TypeLibFunc((short)0x440), DispId(-5006)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_accRole([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [SpecialName, DispId(-5007), TypeLibFunc((short)0x440)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_accState([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [SpecialName, DispId(-5008), TypeLibFunc((short)0x440)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accHelp([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// One call yields two values: the topic id is the int result, and the help file path comes
        /// back through the out BSTR.
        /// </summary>
        [TypeLibFunc((short)0x440), DispId(-5009), SpecialName]
        public virtual extern int get_accHelpTopic([MarshalAs(UnmanagedType.BStr)] out string pszHelpFile, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [SpecialName, TypeLibFunc((short)0x440), DispId(-5010)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accKeyboardShortcut([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [TypeLibFunc((short)0x440), DispId(-5013), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accDefaultAction([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [TypeLibFunc((short)0x440), DispId(-5014)]
        public virtual extern void accSelect([In] int flagsSelect, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// The bounding rectangle comes back through four out parameters, left and top first, then
        /// width and height, rather than as a return value.
        /// </summary>
        [DispId(-5015), TypeLibFunc((short)0x440)]
        public virtual extern void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        [TypeLibFunc((short)0x440), DispId(-5016)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object accNavigate([In] int navDir, [In, Optional, MarshalAs(UnmanagedType.Struct)] object varStart);
        [TypeLibFunc((short)0x440), DispId(-5017)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object accHitTest([In] int xLeft, [In] int yTop);
        [TypeLibFunc((short)0x440), DispId(-5018)]
        public virtual extern void accDoDefaultAction([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild);
        /// <summary>
        /// This setter shares dispatch id -5003 with get_accName, so the pair acts as one
        /// read-write property. The new value comes last, after varChild, as a property setter
        /// requires.
        /// </summary>
        [TypeLibFunc((short)0x440), DispId(-5003), SpecialName]
        public virtual extern void set_accName([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild, [In, Optional, MarshalAs(UnmanagedType.BStr)] string pszName);
        [SpecialName, DispId(-5004), TypeLibFunc((short)0x440)]
        public virtual extern void set_accValue([In, Optional, MarshalAs(UnmanagedType.Struct)] object varChild, [In, Optional, MarshalAs(UnmanagedType.BStr)] string pszValue);
        [DispId(0x860)]
        public virtual extern void Undo();
        [DispId(0x85f)]
        public virtual extern void Dropdown();
        /// <summary>
        /// Column is a parameterized property: Index picks the column, the optional Row VARIANT
        /// picks the row, and the cell comes back as a VARIANT.
        /// </summary>
        [DispId(0x835), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Column([In] int Index, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Row);
        [DispId(0x837), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_ItemData([In] int Index);
        [DispId(0x867)]
        public virtual extern void SizeToFit();
        [DispId(0x7e2)]
        public virtual extern void Requery();
        /// <summary>
        /// TypeLibFunc 0x40 sets only the hidden flag, so Goto stays callable but is not shown to
        /// type library users.
        /// </summary>
        [DispId(0x7e7), TypeLibFunc((short)0x40)]
        public virtual extern void Goto();
        [DispId(0x7e6)]
        public virtual extern void SetFocus();
        /// <summary>
        /// Dispatch id -5 is the standard evaluate id. The expression goes in as a BSTR, and params
        /// gathers any further arguments into one array.
        /// </summary>
        [DispId(-5), TypeLibFunc((short)0x40)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object _Evaluate([In, MarshalAs(UnmanagedType.BStr)] string bstrExpr, [In] params object[] ppsa);
    }
}

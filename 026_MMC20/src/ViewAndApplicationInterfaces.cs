using MMC20;
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MMC20
{
    /// <summary>
    /// Declaration order sets the vtable slot of each member, so members must never be reordered,
    /// removed or inserted. Attribute 4288 is dual, non-extensible and dispatchable (0x40 | 0x80 |
    /// 0x1000). Calls therefore bind early through the vtable, and the DispIds must still match the
    /// type library for late-bound callers.
    /// </summary>
    [Guid("6efc2da2-b38c-457e-9abb-ed2d189b8c38")]
    [TypeLibType(4288)]
    [ComImport]
    public interface View
    {
        /// <summary>
        /// A get and set pair takes two consecutive vtable slots, getter first. Swapping the
        /// accessors would misroute both calls.
        /// </summary>
        [DispId(1)]
        Node ActiveScopeNode
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            set;
        }

        [DispId(2)]
        Nodes Selection
        {
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(3)]
        Nodes ListItems
        {
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// An omitted optional Struct parameter is passed as a missing VARIANT. Passing null
        /// instead sends an empty VARIANT, which the console may not treat as omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object SnapinScopeObject([In][Optional][MarshalAs(UnmanagedType.Struct)] object ScopeNode);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object SnapinSelectionObject();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        bool Is([In][MarshalAs(UnmanagedType.Interface)] View View);

        [DispId(10)]
        Document Document
        {
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        void SelectAll();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(21)]
        void Select([In][MarshalAs(UnmanagedType.Interface)] Node Node);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]
        void Deselect([In][MarshalAs(UnmanagedType.Interface)] Node Node);

        /// <summary>
        /// This returns an int rather than bool, so callers should test it for nonzero instead of
        /// comparing it with 1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        int IsSelected([In][MarshalAs(UnmanagedType.Interface)] Node Node);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(40)]
        void DisplayScopeNodePropertySheet([In][Optional][MarshalAs(UnmanagedType.Struct)] object ScopeNode);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(41)]
        void DisplaySelectionPropertySheet();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(42)]
        void CopyScopeNode([In][Optional][MarshalAs(UnmanagedType.Struct)] object ScopeNode);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(43)]
        void CopySelection();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(44)]
        void DeleteScopeNode([In][Optional][MarshalAs(UnmanagedType.Struct)] object ScopeNode);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(45)]
        void DeleteSelection();

        [DispId(46)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RenameScopeNode([In][MarshalAs(UnmanagedType.BStr)] string NewName, [In][Optional][MarshalAs(UnmanagedType.Struct)] object ScopeNode);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(47)]
        void RenameSelectedItem([In][MarshalAs(UnmanagedType.BStr)] string NewName);

        /// <summary>
        /// This is the only indexed property here. IndexerName keeps its COM name
        /// ScopeNodeContextMenu, and C# callers reach it through view[node] or view[Type.Missing].
        /// </summary>
        [DispId(48)]
        [IndexerName("ScopeNodeContextMenu")]
        ContextMenu this[[In][Optional][MarshalAs(UnmanagedType.Struct)] object ScopeNode]
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(48)]
            get;
        }

        [DispId(49)]
        ContextMenu SelectionContextMenu
        {
            [DispId(49)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(50)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RefreshScopeNode([In][Optional][MarshalAs(UnmanagedType.Struct)] object ScopeNode);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(51)]
        void RefreshSelection();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(52)]
        void ExecuteSelectionMenuItem([In][MarshalAs(UnmanagedType.BStr)] string MenuItemPath);

        [DispId(53)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ExecuteScopeNodeMenuItem([In][MarshalAs(UnmanagedType.BStr)] string MenuItemPath, [In][Optional][MarshalAs(UnmanagedType.Struct)] object ScopeNode);

        /// <summary>
        /// All four arguments are BSTRs, so WindowState is a text value rather than a number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(54)]
        void ExecuteShellCommand([In][MarshalAs(UnmanagedType.BStr)] string Command, [In][MarshalAs(UnmanagedType.BStr)] string Directory, [In][MarshalAs(UnmanagedType.BStr)] string Parameters, [In][MarshalAs(UnmanagedType.BStr)] string WindowState);

        [DispId(60)]
        Frame Frame
        {
            [DispId(60)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61)]
        void Close();

        /// <summary>
        /// This is exposed as int, not bool, so any nonzero value counts as visible.
        /// </summary>
        [DispId(62)]
        int ScopeTreeVisible
        {
            [DispId(62)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(62)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(66)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Back();

        [DispId(67)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Forward();

        /// <summary>
        /// This property is write-only; reading StatusBarText from C# does not compile.
        /// </summary>
        [DispId(68)]
        string StatusBarText
        {
            [DispId(68)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Memento is read-only here. It is given back through ViewMemento below, which is a method
        /// with a different DispId, not a setter.
        /// </summary>
        [DispId(69)]
        string Memento
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(69)]
            get;
        }

        [DispId(70)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ViewMemento([In][MarshalAs(UnmanagedType.BStr)] string Memento);

        [DispId(80)]
        Columns Columns
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(80)]
            get;
        }

        /// <summary>
        /// SpecialName plus the get_ prefix mark this as the getter of a parameterized property
        /// with two arguments. C# cannot express that as a property, so it stays a method. Renaming
        /// it would break the binding by name.
        /// </summary>
        [DispId(81)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        string get_CellContents([In][MarshalAs(UnmanagedType.Interface)] Node Node, [In] int Column);

        /// <summary>
        /// A C# default value fills in only when the caller omits the argument. The flags can be
        /// ORed, for example Unicode | TabDelimited = 3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(82)]
        void ExportList([In][MarshalAs(UnmanagedType.BStr)] string File, [In] ExportListOptions exportoptions = ExportListOptions.ExportListOptions_Default);

        [DispId(83)]
        _ListViewMode ListViewMode
        {
            [DispId(83)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: In]
            [DispId(83)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(100)]
        object ControlObject
        {
            [return: MarshalAs(UnmanagedType.IDispatch)]
            [DispId(100)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
    }

    /// <summary>
    /// The values are bit flags: 1, 2 and 4 can be combined, for example 5 for a hidden scope tree
    /// that is not persisted. A new member therefore needs the next power of two, not 3.
    /// </summary>
    public enum ViewOptions
    {
        ViewOption_Default,
        ViewOption_ScopeTreeHidden,
        ViewOption_NoToolBars,
        ViewOption_NotPersistable = 4,
    }

    /// <summary>
    /// DefaultMember("Item") makes Item the default member for late-bound access. Index is passed
    /// as is, so the valid base comes from the console, not from this code.
    /// </summary>
    [DefaultMember("Item")]
    [TypeLibType(4288)]
    [Guid("d6b8c29d-a1ff-4d72-aab0-e381e9b9338d")]
    [ComImport]
    public interface Views : IEnumerable
    {
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        View Item([In] int Index);

        [DispId(1)]
        int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
        }

        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([In][MarshalAs(UnmanagedType.Interface)] Node Node, [In] ViewOptions ViewOptions = ViewOptions.ViewOption_Default);

        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. The custom marshaler wraps the returned IEnumVARIANT, which
        /// is why GetEnumerator hides the IEnumerable one with new. The assembly-qualified string
        /// must resolve at run time, or the first foreach throws.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        new System.Collections.IEnumerator GetEnumerator();
    }
    /// <summary>
    /// This is the source interface for application events. A sink implements every member in this
    /// vtable order. DispId 10 is absent, so the numbers are not contiguous and must not be
    /// renumbered.
    /// </summary>
    [ComImport]
    [Guid("de46cbdd-53f5-4635-af54-4fe71e923d3f")]
    [TypeLibType(4288)]
    public interface _AppEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void OnQuit([In][MarshalAs(UnmanagedType.Interface)] Application Application);

        /// <summary>
        /// New is an int flag, not bool. Nonzero means the document was created rather than opened
        /// from a file.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDocumentOpen([In][MarshalAs(UnmanagedType.Interface)] Document Document, [In] int New);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        void OnDocumentClose([In][MarshalAs(UnmanagedType.Interface)] Document Document);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnSnapInAdded([In][MarshalAs(UnmanagedType.Interface)] Document Document, [In][MarshalAs(UnmanagedType.Interface)] SnapIn SnapIn);

        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnSnapInRemoved([In][MarshalAs(UnmanagedType.Interface)] Document Document, [In][MarshalAs(UnmanagedType.Interface)] SnapIn SnapIn);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        void OnNewView([In][MarshalAs(UnmanagedType.Interface)] View View);

        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnViewClose([In][MarshalAs(UnmanagedType.Interface)] View View);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        void OnViewChange([In][MarshalAs(UnmanagedType.Interface)] View View, [In][MarshalAs(UnmanagedType.Interface)] Node NewOwnerNode);

        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnSelectionChange([In][MarshalAs(UnmanagedType.Interface)] View View, [In][MarshalAs(UnmanagedType.Interface)] Nodes NewNodes);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        void OnContextMenuExecuted([In][MarshalAs(UnmanagedType.Interface)] MenuItem MenuItem);

        /// <summary>
        /// This notification carries no arguments, so a handler cannot tell from the event alone
        /// which button was clicked.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnToolbarButtonClicked();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        void OnListUpdated([In][MarshalAs(UnmanagedType.Interface)] View View);
    }

    [ComImport]
    [TypeLibType(4288)]
    [Guid("a3afb9cc-b653-4741-86ab-f0470ec1384c")]
    public interface _Application
    {
        /// <summary>
        /// PreserveSig stops a failing HRESULT from becoming an exception. Because the return type
        /// is void, a failure of Help or Quit is silently lost.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(2)]
        void Help();

        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void Quit();

        /// <summary>
        /// Without PreserveSig, a failing HRESULT here surfaces as a COMException, for example when
        /// Filename cannot be loaded.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        void Load([In][MarshalAs(UnmanagedType.BStr)] string Filename);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        void Show();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        void Hide();
    }

    /// <summary>
    /// The values run 0 through 3 in order and are not flags, so they cannot be combined.
    /// </summary>
    public enum _DocumentMode
    {
        DocumentMode_Author,
        DocumentMode_User,
        DocumentMode_User_MDI,
        DocumentMode_User_SDI,
    }

    /// <summary>
    /// ConnectTo is expected to come before Disconnect. Events are delivered only while connected
    /// to an Application.
    /// </summary>
    [ComImport]
    [Guid("c0bccd30-de44-4528-8403-a05a6a1cc8ea")]
    [TypeLibType(4288)]
    public interface _EventConnector
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ConnectTo([In][MarshalAs(UnmanagedType.Interface)] Application Application);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Disconnect();
    }

    /// <summary>
    /// These are flags, like ViewOptions: 1, 2 and 4 combine, and 7 selects all three.
    /// </summary>
    public enum _ExportListOptions
    {
        ExportListOptions_Default,
        ExportListOptions_Unicode,
        ExportListOptions_TabDelimited,
        ExportListOptions_SelectedItemsOnly = 4,
    }

    /// <summary>
    /// These are sequential values 0 through 4 and are not flags; exactly one mode applies at a
    /// time.
    /// </summary>
    public enum _ListViewMode
    {
        ListMode_Small_Icons,
        ListMode_Large_Icons,
        ListMode_List,
        ListMode_Detail,
        ListMode_Filtered,
    }

    public enum _ViewOptions
    {
        ViewOption_Default,
        ViewOption_ScopeTreeHidden,
        ViewOption_NoToolBars,
        ViewOption_NotPersistable = 4,
    }
}

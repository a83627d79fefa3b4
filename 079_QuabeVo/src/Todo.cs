using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuabeVo
{
  public enum TODOType
  {
    TODO_NOTE,
  }

  /// <summary>
  /// Numbering starts at 1, so HIGH is 1, MEDIUM is 2 and LOW is 3, and 0 is not a named priority.
  /// </summary>
  public enum TODO_PRIORITY
  {
    TODO_PRIORITY_HIGH = 1,
    TODO_PRIORITY_MEDIUM,
    TODO_PRIORITY_LOW,
  }

  /// <summary>
  /// Values follow declaration order: FIRST is 0, NEXT is 1, LAST is 2 and PREV is 3. They cross to
  /// native code as these ints, so the members must not be reordered.
  /// </summary>
  public enum TODO_SEARCH_EXTENSION
  {
    TODO_SEARCH_FIRST,
    TODO_SEARCH_NEXT,
    TODO_SEARCH_LAST,
    TODO_SEARCH_PREV,
  }

  public enum TODO_DELETING_METHOD
  {
    TODO_DELETE_INDEX,
    TODO_DELETE_ALL,
  }

  public enum __MIDL___MIDL_itf_NclCal_0117_0003
  {
    TODO_NOTE,
  }

  public enum __MIDL___MIDL_itf_NclCal_0117_0004
  {
    TODO_PRIORITY_HIGH = 1,
    TODO_PRIORITY_MEDIUM,
    TODO_PRIORITY_LOW,
  }

  public enum __MIDL___MIDL_itf_NclCal_0117_0005
  {
    TODO_SEARCH_FIRST,
    TODO_SEARCH_NEXT,
    TODO_SEARCH_LAST,
    TODO_SEARCH_PREV,
  }

  public enum __MIDL___MIDL_itf_NclCal_0117_0006
  {
    TODO_DELETE_INDEX,
    TODO_DELETE_ALL,
  }

  /// <summary>
  /// Like the other services, the interface is IUnknown-based, so member order fixes the vtable
  /// slots.
  /// </summary>
  [ComImport]
  [Guid("CA247E80-E68E-4D74-B5A5-E9CECCD2D19E")]
  [InterfaceType(1)]
  [TypeLibType(0x0100)]
  public interface ITODOService
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    object CreateTodoItem();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    object ReadTodoItem([In] int lIndex);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void DeleteTodoItem([In] [ComAliasName("QuabeVo.TODO_DELETING_METHOD")] TODO_DELETING_METHOD Delete, [In] int lIndex);
    [MethodImpl(MethodImplOptions.InternalCall)]
    int WriteTodoItem([In] [MarshalAs(UnmanagedType.IUnknown)] object pTodoItem);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void UpdateTodoItem([In] [MarshalAs(UnmanagedType.IUnknown)] object pTodoItem, [In] [Out] ref int lIndex);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    object NextTodoItem([In] [ComAliasName("QuabeVo.TODO_SEARCH_EXTENSION")] TODO_SEARCH_EXTENSION SearchExt, [In] [Out] ref int lIndex);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    object PrevTodoItem([In] [ComAliasName("QuabeVo.TODO_SEARCH_EXTENSION")] TODO_SEARCH_EXTENSION SearchExt, [In] [Out] ref int lIndex);
    /// <summary>
    /// The count comes back as a 16-bit short, so it cannot exceed 32767.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    short GetNumberOfItems();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Struct)]
    object GetAllUsedIds();
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ChangeItemPriority([In] [ComAliasName("QuabeVo.TODO_PRIORITY")] TODO_PRIORITY Priority, [In] int lIndex);
  }

  /// <summary>
  /// Constructing this class activates the COM object named by its CLSID. The extern members
  /// forward through ITODOService and must keep its signatures.
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  [Guid("17D73319-4375-4A3F-88F4-3C7EDC04C863")]
  [ComImport]
  [TypeLibType(2)]
  public class TODOServiceClass : ITODOService, TODOService
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    public virtual extern object CreateTodoItem();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    public virtual extern object ReadTodoItem([In] int lIndex);
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void DeleteTodoItem([In] [ComAliasName("QuabeVo.TODO_DELETING_METHOD")] TODO_DELETING_METHOD Delete, [In] int lIndex);
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern int WriteTodoItem([In] [MarshalAs(UnmanagedType.IUnknown)] object pTodoItem);
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void UpdateTodoItem([In] [MarshalAs(UnmanagedType.IUnknown)] object pTodoItem, [In] [Out] ref int lIndex);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    public virtual extern object NextTodoItem([In] [ComAliasName("QuabeVo.TODO_SEARCH_EXTENSION")] TODO_SEARCH_EXTENSION SearchExt, [In] [Out] ref int lIndex);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    public virtual extern object PrevTodoItem([In] [ComAliasName("QuabeVo.TODO_SEARCH_EXTENSION")] TODO_SEARCH_EXTENSION SearchExt, [In] [Out] ref int lIndex);
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern short GetNumberOfItems();
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Struct)]
    public virtual extern object GetAllUsedIds();
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void ChangeItemPriority([In] [ComAliasName("QuabeVo.TODO_PRIORITY")] TODO_PRIORITY Priority, [In] int lIndex);
  }
}

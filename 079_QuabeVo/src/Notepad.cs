/*
 * Declares the notepad COM contract and a creatable class that implements it, in the same shape as
 * the calendar service. Items are read, written and updated as IUnknown pointers keyed by int note
 * IDs, and GetAllUsedIds returns a VARIANT chosen by a NotepadType. Calling code constructs
 * NotepadServiceClass, and each call on it is forwarded by the runtime to the native object.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuabeVo
{
  [Guid("66F1FFF5-5CE1-4C02-80F9-8C573016F277")]
  public enum NotepadType
  {
    /// <summary>
    /// This is the only member, so its value is 0, and any Type argument passed with it marshals as
    /// 0.
    /// </summary>
    NOTEPAD_NOTE,
  }

  [ComImport]
  [Guid("1CB9D08A-90C8-4620-8A88-BFEEF1020A51")]
  [InterfaceType(1)]
  [TypeLibType(0x0100)]
  public interface INotepadService
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Struct)]
    object GetAllUsedIds([In] NotepadType Type);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void DeleteNotepadItem([In] int lNoteID);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void DeleteAllNotepadItems([In] NotepadType Type);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    object ReadNotepadItem([In] int NoteID);
    [MethodImpl(MethodImplOptions.InternalCall)]
    int WriteNotepadItem([In] [MarshalAs(UnmanagedType.IUnknown)] object NotepadItem);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void UpdateNotepadItem([In] [Out] ref int NoteID, [In] [MarshalAs(UnmanagedType.IUnknown)] object NotepadItem, out int ChangeCounter);
  }

  /// <summary>
  /// ComImport with ClassInterfaceType.None means new NotepadServiceClass() activates the COM class
  /// whose CLSID is the Guid below, with no generated class interface. TypeLibType(2) is the
  /// can-create flag. The extern members have no body and are dispatched through INotepadService,
  /// so their signatures must match that interface exactly.
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  [Guid("5BE444AE-C4FF-48F1-960F-71BE661BD984")]
  [ComImport]
  [TypeLibType(2)]
  public class NotepadServiceClass : INotepadService, NotepadService
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Struct)]
    public virtual extern object GetAllUsedIds([In] NotepadType Type);
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void DeleteNotepadItem([In] int lNoteID);
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void DeleteAllNotepadItems([In] NotepadType Type);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    public virtual extern object ReadNotepadItem([In] int NoteID);
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern int WriteNotepadItem([In] [MarshalAs(UnmanagedType.IUnknown)] object NotepadItem);
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void UpdateNotepadItem([In] [Out] ref int NoteID, [In] [MarshalAs(UnmanagedType.IUnknown)] object NotepadItem, out int ChangeCounter);
  }
}

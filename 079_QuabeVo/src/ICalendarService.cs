/*
 * Declares the calendar service as a COM interface, so managed code can call a native component
 * through a runtime-callable wrapper. Items cross the boundary as IUnknown pointers, while single
 * items are deleted, read and acknowledged by an int note ID. Settings use Set/Get pairs, and each
 * Get form returns its values in out parameters. GetAllUsedIds returns its result as a VARIANT.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QuabeVo
{
  /// <summary>
  /// InterfaceType(1) is InterfaceIsIUnknown, so the vtable holds these methods in declared order
  /// after the IUnknown ones, and reordering or inserting members would call the wrong native slot.
  /// TypeLibType 0x0100 is the OLE-automation flag.
  /// </summary>
  [ComImport]
  [Guid("F91EA3BD-F4E8-4F54-8717-AD72BD270D05")]
  [InterfaceType(1)]
  [TypeLibType(0x0100)]
  public interface ICalendarService
  {
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Struct)]
    object GetAllUsedIds([In] CalendarType Type);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void DeleteCalendarItem([In] int lNoteID);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void DeleteAllCalendarItems([In] CalendarType Type);
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.IUnknown)]
    object ReadCalendarItem([In] int NoteID);
    [MethodImpl(MethodImplOptions.InternalCall)]
    int WriteCalendarItem([In] [MarshalAs(UnmanagedType.IUnknown)] object CalendarItem);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetWeekStart([In] CalendarWeekStart WeekStart);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetWeekStart(out CalendarWeekStart WeekStart);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetDateFormat([In] CalendarDateFormat DateFormat, [In] CalendarDateSeparator DateSeparator);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetDateFormat(out CalendarDateFormat DateFormat, out CalendarDateSeparator DateSeparator);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetExpireTime([In] byte NoteLifeTime);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void GetExpireTime(out byte NoteLifeTime);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void MarkNoteAcknowledged([In] int NoteID);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetAlarm([In] bool AlarmStatus);
    /// <summary>
    /// NoteID is passed both ways, so its value after the call can differ from the one passed in,
    /// and ChangeCounter is filled by the callee.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    void UpdateCalendarItem([In] [Out] ref int NoteID, [In] [MarshalAs(UnmanagedType.IUnknown)] object CalendarItem, out int ChangeCounter);
    [MethodImpl(MethodImplOptions.InternalCall)]
    void DisableNotifications();
    [MethodImpl(MethodImplOptions.InternalCall)]
    void EnableNotifications();
  }
}

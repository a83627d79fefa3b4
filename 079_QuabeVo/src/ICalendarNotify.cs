namespace QuabeVo
{
  using System.Runtime.InteropServices;

  // The Guid is the one ICalendarNotify_EventProvider asks the connection point for; the code
  // gives no parameters or DispId for CalendarAlarm.
  [ComImport]
  [Guid("B8F92D71-3E66-4C23-8585-FF0582A0F11A")]
  public interface ICalendarNotify
  {
    void CalendarAlarm();
  }

  public delegate void ICalendarNotify_CalendarAlarmEventHandler();

  [ComEventInterface(typeof(ICalendarNotify), typeof(ICalendarNotify_EventProvider))]
  [ComVisible(false)]
  public interface ICalendarNotify_Event
  {
    event ICalendarNotify_CalendarAlarmEventHandler CalendarAlarm;
  }

  [ClassInterface(ClassInterfaceType.None)]
  public sealed class ICalendarNotify_SinkHelper : ICalendarNotify
  {
    public int m_dwCookie;
    public ICalendarNotify_CalendarAlarmEventHandler m_CalendarAlarmDelegate;

    internal ICalendarNotify_SinkHelper()
    {
      this.m_dwCookie = 0;
      this.m_CalendarAlarmDelegate = null;
    }

    public void CalendarAlarm()
    {
      if (this.m_CalendarAlarmDelegate != null)
      {
        this.m_CalendarAlarmDelegate();
      }
    }
  }

  // Coclass interfaces: each carries the Guid of its class's default interface.
  [ComImport]
  [Guid("1CB9D08A-90C8-4620-8A88-BFEEF1020A51")]
  [CoClass(typeof(NotepadServiceClass))]
  public interface NotepadService : INotepadService
  {
  }

  [ComImport]
  [Guid("CA247E80-E68E-4D74-B5A5-E9CECCD2D19E")]
  [CoClass(typeof(TODOServiceClass))]
  public interface TODOService : ITODOService
  {
  }

  // The code gives no members for the calendar settings enums.
  public enum CalendarType
  {
  }

  public enum CalendarWeekStart
  {
  }

  public enum CalendarDateFormat
  {
  }

  public enum CalendarDateSeparator
  {
  }
}

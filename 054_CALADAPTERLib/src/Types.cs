namespace CALADAPTERLib
{
    using System.Runtime.InteropServices;

    // Coclass interfaces: each carries the Guid of its class's default interface. The code gives no
    // Guid or members for IHWState beyond CalendarItemServClass's GetPhoneModel, and none for
    // CalendarItemAttrEx or the two enums.
    [ComImport, Guid("04ABAD23-B3C7-11D3-80E3-0004AC9662F1"), CoClass(typeof(CalendarItemServ2Class))]
    public interface CalendarItemServ2 : ICalendarItemServ2, IPhoneCalendarNotify2_Event
    {
    }

    [ComImport, Guid("844427AF-4642-11D1-B1FB-006097838405"), CoClass(typeof(CalendarItemServClass))]
    public interface CalendarItemServ : ICalendarItemServ, IPhoneCalendarNotify_Event
    {
    }

    [ComImport, Guid("D7410D27-8532-11D3-893E-009027342A51"), CoClass(typeof(CalendarItemServExClass))]
    public interface CalendarItemServEx : ICalendarItemServEx
    {
    }

    // The events the classes raise through their source interfaces, bound by the runtime.
    public partial class CalendarItemServ2Class
    {
        public virtual extern event IPhoneCalendarNotify2_CalendarAlarmEventHandler CalendarAlarm;
    }

    public partial class CalendarItemServClass
    {
        public virtual extern event IPhoneCalendarNotify_PhoneAttachedEventHandler PhoneAttached;

        public virtual extern event IPhoneCalendarNotify_PhoneRemovedEventHandler PhoneRemoved;
    }

    public interface IHWState
    {
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetPhoneModel();
    }

    public interface CalendarItemAttrEx
    {
    }

    public enum CLDR_DELETING_METHOD
    {
    }

    public enum CLDR_SEARCH_EXTENSION
    {
    }
}

namespace Access
{
    using System.Runtime.InteropServices;

    // Interfaces that the forms, reports and control classes hand out or implement; the code gives
    // them no Guid and no called members.
    public interface GroupLevel
    {
    }

    public interface Reference
    {
    }

    public interface _Section
    {
    }

    public interface _Combobox
    {
    }

    public interface _CommandButton
    {
    }

    public interface ComboBox : _Combobox, _ComboBoxEvents_Event
    {
    }

    public interface CommandButton : _CommandButton, _CommandButtonEvents_Event
    {
    }

    // Coclass interfaces: each carries its default interface's Guid and names its class.
    [ComImport]
    [Guid("26B96540-8F8E-101B-AF4E-00AA003F0F07")]
    [CoClass(typeof(_ControlInReportEventsClass))]
    public interface _ControlInReportEvents : _Control, __ControlInReportEvents_Event
    {
    }

    [ComImport]
    [Guid("3B06E968-E47C-11CD-8701-00AA003F0F07")]
    [CoClass(typeof(_CustomControlInReportClass))]
    public interface _CustomControlInReport : _CustomControl, _CustomControlInReportEvents_Event
    {
    }
}

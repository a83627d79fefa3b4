namespace MSForms
{
    using System.Runtime.InteropServices;

    // Coclass interfaces: each carries the Guid of its default interface, and CoClass names the
    // class that `new` creates. Control and DataObject have no class in this library.
    [ComImport]
    [Guid("8BD21D43-EC42-11CE-9E0D-00AA006002F3")]
    [CoClass(typeof(CheckBoxClass))]
    public interface CheckBox : IMdcCheckBox, MdcCheckBoxEvents_Event
    {
    }

    [ComImport]
    [Guid("8BD21D33-EC42-11CE-9E0D-00AA006002F3")]
    [CoClass(typeof(ComboBoxClass))]
    public interface ComboBox : IMdcCombo, MdcComboEvents_Event
    {
    }

    [ComImport]
    [Guid("04598FC4-866C-11CF-AB7C-00AA00C08FCF")]
    [CoClass(typeof(CommandButtonClass))]
    public interface CommandButton : ICommandButton, CommandButtonEvents_Event
    {
    }

    [ComImport]
    [Guid("04598FC6-866C-11CF-AB7C-00AA00C08FCF")]
    public interface Control : IControl
    {
    }

    [ComImport]
    [Guid("EC72F590-F375-11CE-B9E8-00AA006B1A69")]
    public interface DataObject : IDataAutoWrapper
    {
    }

    [ComImport]
    [Guid("29B86A70-F52E-11CE-9BCE-00AA00608E01")]
    [CoClass(typeof(FrameClass))]
    public interface Frame : IOptionFrame, OptionFrameEvents_Event
    {
    }

    [ComImport]
    [Guid("4C599243-6926-101B-9992-00000B65C6F9")]
    [CoClass(typeof(ImageClass))]
    public interface Image : IImage, ImageEvents_Event
    {
    }

    [ComImport]
    [Guid("04598FC1-866C-11CF-AB7C-00AA00C08FCF")]
    [CoClass(typeof(LabelClass))]
    public interface Label : ILabelControl, LabelControlEvents_Event
    {
    }

    [ComImport]
    [Guid("5CEF5613-713D-11CE-80C9-00AA00611080")]
    [CoClass(typeof(PageClass))]
    public interface Page : IPage
    {
    }

    [ComImport]
    [Guid("04598FC3-866C-11CF-AB7C-00AA00C08FCF")]
    [CoClass(typeof(ScrollBarClass))]
    public interface ScrollBar : IScrollbar, ScrollbarEvents_Event
    {
    }

    [ComImport]
    [Guid("79176FB3-B7F2-11CE-97EF-00AA006D2776")]
    [CoClass(typeof(SpinButtonClass))]
    public interface SpinButton : ISpinbutton, SpinbuttonEvents_Event
    {
    }

    [ComImport]
    [Guid("04598FC8-866C-11CF-AB7C-00AA00C08FCF")]
    [CoClass(typeof(UserFormClass))]
    public interface UserForm : _UserForm, FormEvents_Event
    {
    }

    // The code gives no Guid or members for the Return* objects: the events only hand them on
    // to the handlers.
    public interface ReturnBoolean
    {
    }

    public interface ReturnEffect
    {
    }

    public interface ReturnInteger
    {
    }

    public interface ReturnSingle
    {
    }

    public interface ReturnString
    {
    }

    // The code gives no source interface or events for the check box.
    [ComVisible(false)]
    public interface MdcCheckBoxEvents_Event
    {
    }
}

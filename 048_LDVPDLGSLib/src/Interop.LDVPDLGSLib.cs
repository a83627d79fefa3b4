/*
 * Declares .NET bindings for a set of COM dialog controls so that managed code can call them. Each
 * interface marked InterfaceType(2) is dispatch-only, so every call goes through IDispatch and is
 * matched by its DispId, not by vtable slot. The one coclass implements _DLDVPVirusExclusions and
 * repeats its members. The *Events interfaces and their delegates describe callbacks that controls
 * raise back into managed code. Several controls pair Load and Store methods that take an IUnknown
 * argument.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace LDVPDLGSLib
{
    /// <summary>
    /// ComImport with this Guid makes new create the COM object by class ID.
    /// ClassInterfaceType.None exposes no class interface, so callers reach members only through
    /// the listed interfaces. The ComSourceInterfaces string names the event interface and ends
    /// with the double null the attribute uses to end its list. The TypeLibType flags mark it
    /// creatable, licensed and a control.
    /// </summary>
    [ComImport]
    [Guid("2E76B2B7-C603-11D1-826C-00A0C95C0756")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("LDVPDLGSLib._DLDVPVirusExclusionsEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class LDVPVirusExclusionsClass : _DLDVPVirusExclusions, LDVPVirusExclusions, _DLDVPVirusExclusionsEvents_Event
    {
        // Methods
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool Load();
        /// <summary>
        /// DispIds 4 and 5 must match those on _DLDVPVirusExclusions.Load and Store, since both
        /// routes end in the same IDispatch call. Unlike the Load and Store of _DLDVPCompressed and
        /// _DLDVPSchedule, these take no argument.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        public virtual extern bool Store();
        /// <summary>
        /// -552 is the standard dispatch ID for a control's About box, and every interface here
        /// uses it.
        /// </summary>
        [DispId(-552)]
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();
    }


    /// <summary>
    /// The values are implicit, so they run from 0 to 3 in declaration order; reordering the names
    /// changes the integer each one stands for.
    /// </summary>
    public enum MessageDlgType
    {
        Message_Dialog_Standard,
        Message_Dialog_EMail_Sender,
        Message_Dialog_EMail_Selected,
        Message_Dialog_Warning
    }

    /// <summary>
    /// TypeLibType 4112 combines the hidden and dispatchable flags. These methods return void, so
    /// no result comes back to the caller.
    /// </summary>
    [ComImport, Guid("ABBAB8BB-E4F1-11D1-A42C-00A0C9A243C6"), TypeLibType(4112), InterfaceType(2)]
    public interface _DLDVPAboutDlg
    {
        // Methods
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void ShowAboutDialog();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(4)]
        void HideSplashScreen();
        [PreserveSig, DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowSplashScreen();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        void AboutBox();
    }


    /// <summary>
    /// The argument is marshaled as a bare IUnknown, not as an IDispatch or VARIANT. The bool
    /// result is whatever the control returns.
    /// </summary>
    [ComImport, Guid("7F365835-F578-11D1-B7B2-00A0C99C7131"), InterfaceType(2), TypeLibType(4112)]
    public interface _DLDVPCompressed
    {
        // Methods
        [PreserveSig, DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool Load([In, MarshalAs(UnmanagedType.IUnknown)] object iUnk);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4), PreserveSig]
        bool Store([In, MarshalAs(UnmanagedType.IUnknown)] object iUnk);
        [DispId(-552)]
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
    }

    /// <summary>
    /// ShowDialog has DispId 2 here, but 3 in _DLDVPMessageConfig and 1 in _DLDVPRecipients. Each
    /// id must match its own control, so declarations cannot be copied between interfaces
    /// unchanged.
    /// </summary>
    [ComImport, Guid("2E76B2B9-C603-11D1-826C-00A0C95C0756"), InterfaceType(2), TypeLibType(4112)]
    public interface _DLDVPListViruses
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2), PreserveSig]
        bool ShowDialog([In, MarshalAs(UnmanagedType.IUnknown)] object iUnk);
        [PreserveSig, DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
    }


    /// <summary>
    /// TypeLibType 4096 is only the dispatchable flag, so unlike the control interfaces this event
    /// interface is not hidden.
    /// </summary>
    [ComImport, TypeLibType(4096), InterfaceType(2), Guid("2E76B2BA-C603-11D1-826C-00A0C95C0756")]
    public interface _DLDVPListVirusesEvents
    {
        // Methods
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        void VirusSelected([MarshalAs(UnmanagedType.BStr)] string szName, int lType, bool bCleanable);
    }


    /// <summary>
    /// The parameters mirror VirusSelected exactly, including BStr marshaling for the name, so a
    /// handler of this type can receive that event. ComVisible(false) keeps the delegate out of
    /// COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DLDVPListVirusesEvents_VirusSelectedEventHandler([MarshalAs(UnmanagedType.BStr)] string szName, int lType, bool bCleanable);

    [Guid("2E76B2BD-C603-11D1-826C-00A0C95C0756"), InterfaceType(2), TypeLibType(4112), ComImport]
    public interface _DLDVPMessageConfig
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3), PreserveSig]
        bool ShowDialog([In, MarshalAs(UnmanagedType.IUnknown)] object iUnk);
        [PreserveSig, DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
    }


    [TypeLibType(4112), InterfaceType(2), Guid("21CBC126-E397-11D1-B7A0-00A0C99C7131"), ComImport]
    public interface _DLDVPRecipients
    {
        // Methods
        [PreserveSig, DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ShowDialog([In, MarshalAs(UnmanagedType.IUnknown)] object iUnk);
        [DispId(-552), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
    }

    [TypeLibType(4112), Guid("2E76B2C1-C603-11D1-826C-00A0C95C0756"), InterfaceType(2), ComImport]
    public interface _DLDVPSchedule
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2), PreserveSig]
        bool Load([MarshalAs(UnmanagedType.IUnknown), In] object iUnk);
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        bool Store([In, MarshalAs(UnmanagedType.IUnknown)] object iUnk);
        /// <summary>
        /// The flag is typed as int, not bool, so callers pass a number.
        /// </summary>
        [PreserveSig, DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowEnableScanCheckBox(int show);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552), PreserveSig]
        void AboutBox();
    }

    /// <summary>
    /// Unlike the other dialog controls, ShowDialog returns int rather than bool.
    /// </summary>
    [InterfaceType(2), Guid("40C57BF3-CA86-11D1-B782-00A0C99C7131"), ComImport, TypeLibType(4112)]
    public interface _DLDVPStorageView
    {
        // Methods
        [DispId(15), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        int ShowDialog([MarshalAs(UnmanagedType.IUnknown), In] object iConfig);
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void AboutBox();
    }

    /// <summary>
    /// ShowOptions delivers the parent window handle as a 32-bit int. A handler must convert it to
    /// IntPtr before using it with APIs that take a handle.
    /// </summary>
    [ComImport, TypeLibType(4096), Guid("40C57BF4-CA86-11D1-B782-00A0C99C7131"), InterfaceType(2)]
    public interface _DLDVPStorageViewEvents
    {
        // Methods
        [PreserveSig, DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowOptions(int hwndParent);
    }


    /// <summary>
    /// The signature mirrors ShowOptions, so this delegate can handle that event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DLDVPStorageViewEvents_ShowOptionsEventHandler(int hwndParent);

    /// <summary>
    /// LDVPVirusExclusionsClass implements this interface and repeats its DispIds 4, 5 and -552.
    /// </summary>
    [ComImport, TypeLibType(4112), Guid("2E76B2B5-C603-11D1-826C-00A0C95C0756"), InterfaceType(2)]
    public interface _DLDVPVirusExclusions
    {
        // Methods
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        bool Load();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5), PreserveSig]
        bool Store();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(-552)]
        void AboutBox();
    }

}

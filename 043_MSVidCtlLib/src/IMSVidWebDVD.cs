/*
 * Declares the managed view of a COM DVD playback interface, its event interface and three
 * delegate types, so .NET code can drive a native DVD object through runtime-generated interop
 * calls. Each call marshals its arguments across the COM boundary: strings as BSTR, object
 * parameters as VARIANT, and bool as VARIANT_BOOL. The event interface reports one bool flag per
 * operation, and the delegates mirror three of those signatures for managed handlers. These
 * declarations hold no state and no logic of their own.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace MSVidCtlLib{
    /// <summary>
    /// ComImport with this GUID binds the interface to the native object through QueryInterface.
    /// Because it is dual, early-bound calls use vtable slots taken from declaration order, so
    /// inserting or reordering members shifts every later slot and routes calls to the wrong native
    /// method.
    /// </summary>
    [ComImport, Guid("CF45F88B-AC56-4EE2-A73A-ED04E2885D3C"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IMSVidWebDVD : IMSVidPlayback {
        /// <summary>
        /// PreserveSig is absent, so a failing HRESULT surfaces as an exception, and the bool
        /// result comes back through the hidden retval parameter. The DispId 0x90 sits outside the
        /// ascending sequence the later members follow.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x90)]
        bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// MarshalAs Struct sends v as a VARIANT passed by reference, so the native side can write
        /// a changed value back into the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x15)]
        bool IsViewable([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        [DispId(0x16), MethodImpl(MethodImplOptions.InternalCall)]
        void View([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        [DispId(0x23), MethodImpl(MethodImplOptions.InternalCall)]
        void Run();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x24)]
        void Pause();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x25)]
        void Stop();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x27)]
        void Step([In] int lStep);
        /// <summary>
        /// The ComAliasName attributes only record the type library's type name; they do not change
        /// marshaling, so both parameters travel as 32-bit integers. The DispId 0x60050000 lies far
        /// outside the 0x15 to 0x90 range used by the other members.
        /// </summary>
        [DispId(0x60050000), MethodImpl(MethodImplOptions.InternalCall)]
        void OnDVDEvent([In] int lEvent, [In, ComAliasName("MSVidCtlLib.LONG_PTR")] int lParam1, [In, ComAliasName("MSVidCtlLib.LONG_PTR")] int lParam2);
        [DispId(0x2a), MethodImpl(MethodImplOptions.InternalCall)]
        void PlayTitle([In] int lTitle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2b)]
        void PlayChapterInTitle([In] int lTitle, [In] int lChapter);
        [DispId(0x2c), MethodImpl(MethodImplOptions.InternalCall)]
        void PlayChapter([In] int lChapter);
        [DispId(0x2d), MethodImpl(MethodImplOptions.InternalCall)]
        void PlayChaptersAutoStop([In] int lTitle, [In] int lstrChapter, [In] int lChapterCount);
        [DispId(0x2e), MethodImpl(MethodImplOptions.InternalCall)]
        void PlayAtTime([In, MarshalAs(UnmanagedType.BStr)] string strTime);
        [DispId(0x2f), MethodImpl(MethodImplOptions.InternalCall)]
        void PlayAtTimeInTitle([In] int lTitle, [In, MarshalAs(UnmanagedType.BStr)] string strTime);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x30)]
        void PlayPeriodInTitleAutoStop([In] int lTitle, [In, MarshalAs(UnmanagedType.BStr)] string strStartTime, [In, MarshalAs(UnmanagedType.BStr)] string strEndTime);
        [DispId(0x31), MethodImpl(MethodImplOptions.InternalCall)]
        void ReplayChapter();
        /// <summary>
        /// DispId 50 is decimal, equal to 0x32, so it continues the run 0x31, 0x32, 0x33 formed
        /// with its neighbours.
        /// </summary>
        [DispId(50), MethodImpl(MethodImplOptions.InternalCall)]
        void PlayPrevChapter();
        [DispId(0x33), MethodImpl(MethodImplOptions.InternalCall)]
        void PlayNextChapter();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x36)]
        void StillOff();
        /// <summary>
        /// SpecialName marks a COM property getter that takes arguments, which C# callers invoke as
        /// a plain method. If a caller omits fFormat, the DefaultParameterValue supplies false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x37)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AudioLanguage([In] int lStream, [Optional, In, DefaultParameterValue(false)] bool fFormat);
        [DispId(0x38), MethodImpl(MethodImplOptions.InternalCall)]
        void ShowMenu([In, ComAliasName("MSVidCtlLib.DVDMenuIDConstants")] DVDMenuIDConstants MenuID);
        [DispId(0x39), MethodImpl(MethodImplOptions.InternalCall)]
        void Resume();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3a)]
        void ReturnFromSubmenu();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3d)]
        void SelectAndActivateButton([In] int lButton);
        [DispId(0x3e), MethodImpl(MethodImplOptions.InternalCall)]
        void ActivateButton();
        [DispId(0x3f), MethodImpl(MethodImplOptions.InternalCall)]
        void SelectRightButton();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x40)]
        void SelectLeftButton();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x41)]
        void SelectLowerButton();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x42)]
        void SelectUpperButton();
        /// <summary>
        /// Both position methods take a pair of integer coordinates, as does get_ButtonAtPosition,
        /// which returns an int for the given point.
        /// </summary>
        [DispId(0x43), MethodImpl(MethodImplOptions.InternalCall)]
        void ActivateAtPosition([In] int xPos, [In] int yPos);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x44)]
        void SelectAtPosition([In] int xPos, [In] int yPos);
        [DispId(0x45), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_ButtonAtPosition([In] int xPos, [In] int yPos);
        /// <summary>
        /// DispId 70 is decimal for 0x46, the next number after get_ButtonAtPosition's 0x45.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(70)]
        int get_NumberOfChapters([In] int lTitle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x51)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DVDTimeCode2bstr([In] int timeCode);
        [DispId(0x53), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsSubpictureStreamEnabled([In] int lStream);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x54)]
        bool IsAudioStreamEnabled([In] int lStream);
        [DispId(0x56), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_SubpictureLanguage(int lStream);
        /// <summary>
        /// Each of the three parental calls that follow passes the user name and password as BSTR
        /// strings alongside its main argument. A rejected call reaches managed code only as an
        /// exception built from the returned HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x61)]
        void AcceptParentalLevelChange([In] bool fAccept, [In, MarshalAs(UnmanagedType.BStr)] string strUserName, [In, MarshalAs(UnmanagedType.BStr)] string strPassword);
        [DispId(0x62), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyParentalLevelChange([In] bool newVal);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x63)]
        void SelectParentalCountry([In] int lCountry, [In, MarshalAs(UnmanagedType.BStr)] string strUserName, [In, MarshalAs(UnmanagedType.BStr)] string strPassword);
        /// <summary>
        /// DispId 100 is decimal for 0x64, which fills the gap between 0x63 and 0x65.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(100)]
        void SelectParentalLevel([In] int lParentalLevel, [In, MarshalAs(UnmanagedType.BStr)] string strUserName, [In, MarshalAs(UnmanagedType.BStr)] string strPassword);
        [DispId(0x65), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_TitleParentalLevels([In] int lTitle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68)]
        void Eject();
        [DispId(0x69), MethodImpl(MethodImplOptions.InternalCall)]
        bool UOPValid([In] int lUOP);
        /// <summary>
        /// Unlike the GPRM pair below, SPRM has only a getter here, so managed code can read it but
        /// not set it through this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6a)]
        short get_SPRM([In] int lIndex);
        /// <summary>
        /// get_GPRM and set_GPRM share DispId 0x6b, the usual pairing of a COM property's get and
        /// put under one dispatch ID. Even so, each keeps its own vtable slot in this order, and
        /// the setter's psSPRM argument is the short value written at lIndex.
        /// </summary>
        [DispId(0x6b), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        short get_GPRM([In] int lIndex);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6b)]
        void set_GPRM([In] int lIndex, [In] short psSPRM);
        /// <summary>
        /// The return value is an enum, marshaled from the integer the native side yields.
        /// </summary>
        [DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: ComAliasName("MSVidCtlLib.DVDTextStringType")]
        DVDTextStringType get_DVDTextStringType([In] int lLangIndex, [In] int lStringIndex);
        [DispId(0x6d), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DVDTextString([In] int lLangIndex, [In] int lStringIndex);
        /// <summary>
        /// DispId 110 is decimal for 0x6e, and the next member jumps to 0x70.
        /// </summary>
        [DispId(110), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_DVDTextNumberOfStrings([In] int lLangIndex);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x70)]
        int get_DVDTextLanguageLCID([In] int lLangIndex);
        [DispId(0x71), MethodImpl(MethodImplOptions.InternalCall)]
        void RegionChange();
        [DispId(0x73), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteBookmark();
        [DispId(0x74), MethodImpl(MethodImplOptions.InternalCall)]
        void RestoreBookmark();
        [DispId(0x75), MethodImpl(MethodImplOptions.InternalCall)]
        void SaveBookmark();
        [DispId(0x76), MethodImpl(MethodImplOptions.InternalCall)]
        void SelectDefaultAudioLanguage([In] int lang, [In] int ext);
        [DispId(0x77), MethodImpl(MethodImplOptions.InternalCall)]
        void SelectDefaultSubpictureLanguage([In] int lang, [In, ComAliasName("MSVidCtlLib.DVDSPExt")] DVDSPExt ext);
        /// <summary>
        /// This getter maps an lcid integer argument to a BSTR result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x7e)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_LanguageFromLCID([In] int lcid);
        [DispId(0x80), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_KaraokeChannelContent([In] int lStream, [In] int lChan);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x81)]
        int get_KaraokeChannelAssignment([In] int lStream);
        /// <summary>
        /// DispId 130 is decimal for 0x82, following 0x81 on get_KaraokeChannelAssignment.
        /// </summary>
        [DispId(130), MethodImpl(MethodImplOptions.InternalCall)]
        void RestorePreferredSettings();
        /// <summary>
        /// The returned interface pointer is wrapped in a runtime callable wrapper typed as
        /// MSVidRect.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x83)]
        MSVidRect get_ButtonRect([In] int lButton);
    }

    /// <summary>
    /// The event interface is dispatchable and OLE-automation compatible, but not dual. None of its
    /// methods carries a DispId attribute, so their declared order is what fixes their slots, and
    /// that order must not be changed.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDispatchable), ComImport, Guid("B4F7A674-9B83-49CB-A357-C63B871BE958")]
    public interface IMSVidWebDVDEvent : IMSVidPlaybackEvent {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void EndOfMedia([In, MarshalAs(UnmanagedType.Interface)] MSVidVideoPlaybackDevice lpd);
        /// <summary>
        /// Both event parameters arrive as VARIANTs passed by value, so handlers receive boxed
        /// values whose types the event code determines.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DVDNotify([In] int lEventCode, [In, MarshalAs(UnmanagedType.Struct)] object lParam1, [In, MarshalAs(UnmanagedType.Struct)] object lParam2);
        /// <summary>
        /// From here on, each event method except ShowMenu has a single bool parameter. ShowMenu
        /// adds a menu identifier before its flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PlayForwards([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PlayBackwards([In] bool bEnabled);
        /// <summary>
        /// Same name as the control method ShowMenu, but this signature adds bEnabled after the
        /// menu ID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ShowMenu([In, ComAliasName("MSVidCtlLib.DVDMenuIDConstants")] DVDMenuIDConstants lParam, [In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Resume([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SelectOrActivateButton([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void StillOff([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PauseOn([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ChangeCurrentAudioStream([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ChangeCurrentSubpictureStream([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ChangeCurrentAngle([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PlayAtTimeInTitle([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PlayAtTime([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PlayChapterInTitle([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PlayChapter([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ReplayChapter([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PlayNextChapter([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Stop([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ReturnFromSubmenu([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PlayTitle([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PlayPrevChapter([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ChangeKaraokePresMode([In] bool bEnabled);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ChangeVideoPresMode([In] bool bEnabled);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegate types out of COM type export. Each takes one bool and
    /// so matches the signature of its same-named event method above.
    /// </summary>
    [ComVisible(false)]
    public delegate void IMSVidWebDVDEvent_ChangeCurrentAngleEventHandler([In] bool bEnabled);
    [ComVisible(false)]
    public delegate void IMSVidWebDVDEvent_ChangeCurrentAudioStreamEventHandler([In] bool bEnabled);
    [ComVisible(false)]
    public delegate void IMSVidWebDVDEvent_ChangeCurrentSubpictureStreamEventHandler([In] bool bEnabled);
}

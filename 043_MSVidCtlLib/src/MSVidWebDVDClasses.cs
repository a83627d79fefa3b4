/*
 * Declares three managed wrappers for COM classes. Each is marked ComImport with a class Guid, so
 * constructing one with new asks COM to create that class, and each extern member has no managed
 * body: the runtime forwards the call to the matching interface member on the created object. The
 * first class covers playback, navigation, menus, parental settings, bookmarks and disc text, plus
 * graph segment calls. Its ComSourceInterfaces string lists event interfaces separated by null
 * characters and ended by a double null, so handlers added through IMSVidWebDVDEvent_Event are
 * hooked to the object's connection point. The other two classes expose only segment and
 * composition calls.
 */
namespace MSVidCtlLib {
    using System.Runtime.InteropServices;

    [ComImport()]
    [Guid("011B3619-FE63-4814-8A84-15A194CE9CE3")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("MSVidCtlLib.IMSVidWebDVDEvent\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public partial class MSVidWebDVDClass : IMSVidWebDVD, MSVidWebDVD, IMSVidWebDVDEvent_Event, IMSVidGraphSegment {
        
        /// <summary>
        /// The DispId numbers are the dispatch identifiers a late-bound caller invokes after
        /// looking a member up by name, so each must match the type library entry for that member.
        /// Changing one would send IDispatch calls to a different member.
        /// </summary>
        [DispId(144)]
        public virtual extern bool IsEqualDevice([In()] [MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        
        /// <summary>
        /// UnmanagedType.Struct on a ref object crosses the boundary as a VARIANT passed by
        /// reference, so the caller's boxed value goes in as-is and the callee can write a new
        /// value back into the same variable.
        /// </summary>
        [DispId(21)]
        public virtual extern bool IsViewable([In()] [MarshalAs(UnmanagedType.Struct)] ref object v);
        
        [DispId(22)]
        public virtual extern void View([In()] [MarshalAs(UnmanagedType.Struct)] ref object v);
        
        [DispId(35)]
        public virtual extern void Run();
        
        [DispId(36)]
        public virtual extern void Pause();
        
        [DispId(37)]
        public virtual extern void Stop();
        
        [DispId(39)]
        public virtual extern void Step([In()] int lStep);
        
        /// <summary>
        /// ComAliasName keeps the type library's type names for tools, while marshaling uses the
        /// declared int, so each event parameter crosses as a 32-bit value.
        /// </summary>
        [DispId(0x60050000)]
        public virtual extern void OnDVDEvent([In()] int lEvent, [In()] [ComAliasName("MSVidCtlLib.LONG_PTR")] int lParam1, [In()] [ComAliasName("MSVidCtlLib.LONG_PTR")] int lParam2);
        
        [DispId(42)]
        public virtual extern void PlayTitle([In()] int lTitle);
        
        [DispId(43)]
        public virtual extern void PlayChapterInTitle([In()] int lTitle, [In()] int lChapter);
        
        [DispId(44)]
        public virtual extern void PlayChapter([In()] int lChapter);
        
        [DispId(45)]
        public virtual extern void PlayChaptersAutoStop([In()] int lTitle, [In()] int lstrChapter, [In()] int lChapterCount);
        
        /// <summary>
        /// Time strings are marshaled as BSTRs with no parsing or checking on the managed side, so
        /// any format rule is applied by the COM object.
        /// </summary>
        [DispId(46)]
        public virtual extern void PlayAtTime([In()] [MarshalAs(UnmanagedType.BStr)] string strTime);
        
        [DispId(47)]
        public virtual extern void PlayAtTimeInTitle([In()] int lTitle, [In()] [MarshalAs(UnmanagedType.BStr)] string strTime);
        
        [DispId(48)]
        public virtual extern void PlayPeriodInTitleAutoStop([In()] int lTitle, [In()] [MarshalAs(UnmanagedType.BStr)] string strStartTime, [In()] [MarshalAs(UnmanagedType.BStr)] string strEndTime);
        
        [DispId(49)]
        public virtual extern void ReplayChapter();
        
        [DispId(50)]
        public virtual extern void PlayPrevChapter();
        
        [DispId(51)]
        public virtual extern void PlayNextChapter();
        
        [DispId(54)]
        public virtual extern void StillOff();
        
        /// <summary>
        /// The return BSTR is allocated on the COM side, and the marshaler copies it into a managed
        /// string and frees the original. A caller that omits fFormat passes false.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(55)]
        public virtual extern string get_AudioLanguage([In()] int lStream, [In()] bool fFormat = false);
        
        [DispId(56)]
        public virtual extern void ShowMenu([In()] [ComAliasName("MSVidCtlLib.DVDMenuIDConstants")] DVDMenuIDConstants MenuID);
        
        [DispId(57)]
        public virtual extern void Resume();
        
        [DispId(58)]
        public virtual extern void ReturnFromSubmenu();
        
        [DispId(61)]
        public virtual extern void SelectAndActivateButton([In()] int lButton);
        
        [DispId(62)]
        public virtual extern void ActivateButton();
        
        [DispId(63)]
        public virtual extern void SelectRightButton();
        
        [DispId(64)]
        public virtual extern void SelectLeftButton();
        
        [DispId(65)]
        public virtual extern void SelectLowerButton();
        
        [DispId(66)]
        public virtual extern void SelectUpperButton();
        
        [DispId(67)]
        public virtual extern void ActivateAtPosition([In()] int xPos, [In()] int yPos);
        
        [DispId(68)]
        public virtual extern void SelectAtPosition([In()] int xPos, [In()] int yPos);
        
        /// <summary>
        /// Positional queries and actions take plain integer coordinates, and no range check
        /// happens in this wrapper.
        /// </summary>
        [DispId(69)]
        public virtual extern int get_ButtonAtPosition([In()] int xPos, [In()] int yPos);
        
        [DispId(70)]
        public virtual extern int get_NumberOfChapters([In()] int lTitle);

        [DispId(81)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DVDTimeCode2bstr([In()] int timeCode);
        
        [DispId(83)]
        public virtual extern bool IsSubpictureStreamEnabled([In()] int lStream);
        
        [DispId(84)]
        public virtual extern bool IsAudioStreamEnabled([In()] int lStream);
        
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(86)]
        public virtual extern string get_SubpictureLanguage(int lStream);
        
        [DispId(97)]
        public virtual extern void AcceptParentalLevelChange([In()] bool fAccept, [In()] [MarshalAs(UnmanagedType.BStr)] string strUserName, [In()] [MarshalAs(UnmanagedType.BStr)] string strPassword);
        
        [DispId(98)]
        public virtual extern void NotifyParentalLevelChange([In()] bool newVal);
        
        [DispId(99)]
        public virtual extern void SelectParentalCountry([In()] int lCountry, [In()] [MarshalAs(UnmanagedType.BStr)] string strUserName, [In()] [MarshalAs(UnmanagedType.BStr)] string strPassword);
        
        [DispId(100)]
        public virtual extern void SelectParentalLevel([In()] int lParentalLevel, [In()] [MarshalAs(UnmanagedType.BStr)] string strUserName, [In()] [MarshalAs(UnmanagedType.BStr)] string strPassword);
        
        [DispId(101)]
        public virtual extern int get_TitleParentalLevels([In()] int lTitle);
        
        [DispId(104)]
        public virtual extern void Eject();
        
        [DispId(105)]
        public virtual extern bool UOPValid([In()] int lUOP);
        
        /// <summary>
        /// get_SPRM has its own dispatch id with no matching setter, so it is read-only through
        /// this class.
        /// </summary>
        [DispId(106)]
        public virtual extern short get_SPRM([In()] int lIndex);
        
        /// <summary>
        /// get_GPRM and set_GPRM share dispatch id 107 because they are the get and put accessors
        /// of one indexed property, told apart by invoke kind rather than by id. The same lIndex
        /// addresses the same slot in both.
        /// </summary>
        [DispId(107)]
        public virtual extern short get_GPRM([In()] int lIndex);
        
        [DispId(107)]
        public virtual extern void set_GPRM([In()] int lIndex, [In()] short psSPRM);
        
        /// <summary>
        /// The enum return crosses as its underlying integer, and the alias records the type
        /// library name of that enum.
        /// </summary>
        [return: ComAliasName("MSVidCtlLib.DVDTextStringType")]
        [DispId(108)]
        public virtual extern DVDTextStringType get_DVDTextStringType([In()] int lLangIndex, [In()] int lStringIndex);
        
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(109)]
        public virtual extern string get_DVDTextString([In()] int lLangIndex, [In()] int lStringIndex);
        
        [DispId(110)]
        public virtual extern int get_DVDTextNumberOfStrings([In()] int lLangIndex);
        
        [DispId(112)]
        public virtual extern int get_DVDTextLanguageLCID([In()] int lLangIndex);
        
        [DispId(113)]
        public virtual extern void RegionChange();
        
        [DispId(115)]
        public virtual extern void DeleteBookmark();
        
        [DispId(116)]
        public virtual extern void RestoreBookmark();
        
        [DispId(117)]
        public virtual extern void SaveBookmark();
        
        [DispId(118)]
        public virtual extern void SelectDefaultAudioLanguage([In()] int lang, [In()] int ext);
        
        [DispId(119)]
        public virtual extern void SelectDefaultSubpictureLanguage([In()] int lang, [In()] [ComAliasName("MSVidCtlLib.DVDSPExt")] DVDSPExt ext);
        
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(126)]
        public virtual extern string get_LanguageFromLCID([In()] int lcid);
        
        [DispId(128)]
        public virtual extern int get_KaraokeChannelContent([In()] int lStream, [In()] int lChan);
        
        [DispId(129)]
        public virtual extern int get_KaraokeChannelAssignment([In()] int lStream);
        
        [DispId(130)]
        public virtual extern void RestorePreferredSettings();
        
        /// <summary>
        /// The returned interface pointer is wrapped in a runtime callable wrapper, so the caller
        /// gets an MSVidRect object rather than a raw pointer.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(131)]
        public virtual extern MSVidRect get_ButtonRect([In()] int lButton);
        
        /// <summary>
        /// From here on the members carry no DispId: they implement the graph segment interface and
        /// are reached through ordinary interface calls rather than by dispatch id.
        /// </summary>
        public virtual extern void GetClassID(out System.Guid pClassID);
        
        /// <summary>
        /// The enumerator comes back through an out parameter, not a return value, and matches the
        /// native signature.
        /// </summary>
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        
        /// <summary>
        /// These lifecycle calls take no arguments. Any required order among them is enforced, if
        /// at all, by the COM object, not by this wrapper.
        /// </summary>
        public virtual extern void Build();
        
        public virtual extern void PreRun();
        
        public virtual extern void PostRun();
        
        public virtual extern void PreStop();
        
        public virtual extern void PostStop();
        
        /// <summary>
        /// Graph event codes and their two parameters are passed straight through as 32-bit
        /// integers, as with OnDVDEvent above.
        /// </summary>
        public virtual extern void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        
        public virtual extern void Decompose();
    }

    /// <summary>
    /// Unlike the first class, this one is not partial and names no event source interface, so it
    /// offers no events to subscribe to.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("8D04238E-9FD1-41C6-8DE3-9E1EE309E935")]
    public class MSVidWebDVDToAudioRendererClass : IMSVidCompositionSegment, MSVidWebDVDToAudioRenderer {
        
        public virtual extern void GetClassID(out System.Guid pClassID);
        
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        
        public virtual extern void Build();
        
        public virtual extern void PreRun();
        
        public virtual extern void PostRun();
        
        public virtual extern void PreStop();
        
        public virtual extern void PostStop();
        
        public virtual extern void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        
        public virtual extern void Decompose();
        
        /// <summary>
        /// Both segments cross as COM interface pointers. The wrapper adds no null check, so a null
        /// argument reaches the COM object as a null pointer.
        /// </summary>
        public virtual extern void Compose([In()] [MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In()] [MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        
        /// <summary>
        /// Up and Down each return a segment through an out parameter, wrapped for managed use. A
        /// null pointer from the COM side arrives as null.
        /// </summary>
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }

    /// <summary>
    /// This class matches the audio composition class member for member. Only its class Guid
    /// differs, and that Guid alone decides which COM class new creates.
    /// </summary>
    [ComImport()]
    [Guid("267DB0B3-55E3-4902-949B-DF8F5CEC0191")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class MSVidWebDVDToVideoRendererClass : IMSVidCompositionSegment, MSVidWebDVDToVideoRenderer {
        
        public virtual extern void GetClassID(out System.Guid pClassID);
        
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        
        public virtual extern void Build();
        
        public virtual extern void PreRun();
        
        public virtual extern void PostRun();
        
        public virtual extern void PreStop();
        
        public virtual extern void PostStop();
        
        public virtual extern void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        
        public virtual extern void Decompose();
        
        /// <summary>
        /// Composition takes the same upstream and downstream pair as the audio class, and ordering
        /// or validity rules for the pair are left to the COM object.
        /// </summary>
        public virtual extern void Compose([In()] [MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In()] [MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        
        /// <summary>
        /// As with Up, the downstream segment is handed back through an out parameter instead of a
        /// return value.
        /// </summary>
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }
}

/*
 * Declares managed wrappers for COM classes so .NET code can create these objects with new and
 * call their members through the runtime's COM interop layer. Each class is marked ComImport, and
 * its Guid serves as the CLSID. Constructing one asks COM to create the registered object and
 * returns a runtime-callable wrapper around it. No member has a managed body: every call goes to
 * the wrapped COM object, and arguments and results are converted by the MarshalAs rules written
 * on each signature. ClassInterfaceType.None gives the classes no interface of their own, so
 * callers work through the interfaces each class lists.
 */
namespace WMPUI
{


    /// <summary>
    /// TypeLibType 2 is the FCanCreate flag, which marks the class as creatable. ComImport makes
    /// new on this type create the COM object registered under the Guid below, so construction
    /// throws a COMException if that CLSID is not registered on the machine.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("47DEA830-D619-4154-B8D8-6B74845D6A2D")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class WMPEffectsClass : IWMPEffectsCtrl, WMPEffects
    {
        /// <summary>
        /// Every member is extern with InternalCall, so the runtime supplies the call and forwards
        /// it to the COM object. There is no managed code to edit, and any change to a signature,
        /// parameter order or marshaling must still match the COM interface exactly, or calls reach
        /// the wrong slot or corrupt arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5502)]
        public virtual extern void next();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5503)]
        public virtual extern void previous();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5504)]
        public virtual extern void settings();
        /// <summary>
        /// The dispatch IDs jump from 5504 to 5509. Each DispId must equal the ID the COM object
        /// reports for that member, so the numbers are not renumbered to close the gap.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5509)]
        public virtual extern void nextEffect();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5510)]
        public virtual extern void previousEffect();
        /// <summary>
        /// Shares its name with the equalizer class's nextPreset, but the IDs differ (5511 here,
        /// 5816 there). A dispatch ID belongs to its own interface, so attributes are not copied
        /// from one class to another.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5511)]
        public virtual extern void nextPreset();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5512)]
        public virtual extern void previousPreset();
        /// <summary>
        /// SpecialName marks this as a property accessor, so get_effectType is the getter of an
        /// indexed effectType property rather than a plain method. The int index goes in by value
        /// and is not range-checked here. The returned BSTR is copied into a managed string and
        /// then freed by the marshaler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(5522)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_effectType([System.Runtime.InteropServices.InAttribute()] int index);
    }


    /// <summary>
    /// Equalizer wrapper with its own CLSID. Its four members use dispatch IDs between 5814 and
    /// 5828, with gaps that mirror the COM interface.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("93EB32F5-87B1-45AD-ACC6-0F2483DB83BB")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class WMPEqualizerSettingsCtrlClass : IWMPEqualizerSettingsCtrl, WMPEqualizerSettingsCtrl
    {
        /// <summary>
        /// Declares the same name as WMPVideoSettingsCtrlClass.reset, but with ID 5814 against
        /// 5904. These are separate members on separate interfaces, and each call only reaches the
        /// object it is made on.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5814)]
        public virtual extern void reset();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5816)]
        public virtual extern void nextPreset();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5817)]
        public virtual extern void previousPreset();
        /// <summary>
        /// Same accessor pattern as get_effectType: an indexed read-only property whose int
        /// argument passes unchecked and whose BSTR result becomes a managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(5828)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_presetTitle([System.Runtime.InteropServices.InAttribute()] int iIndex);
    }


    /// <summary>
    /// Unlike every other class here, its members carry no DispIdAttribute. Any dispatch IDs
    /// therefore come from the interfaces it implements rather than from anything declared in this
    /// class.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("77763669-DC7B-450C-BF4A-149F92DB6B05")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class WMPLayoutSettingsClass : IWMPLayoutSettingsDispatch, WMPLayoutSettings
    {
        /// <summary>
        /// The name goes in as a BSTR built from the managed string and comes back the same way. A
        /// null managed string is passed as a null BSTR, with no managed check in between.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string getNamedString([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName);
        /// <summary>
        /// Passes a 32-bit int by value and returns the COM object's string. No managed code limits
        /// the range, so negative or very large values reach the COM side unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string getDurationStringFromSeconds([System.Runtime.InteropServices.InAttribute()] int lDurationVal);
    }


    /// <summary>
    /// List box wrapper. Positions and start indexes are plain ints checked only by the COM object,
    /// so an out-of-range value surfaces as a COMException from the failing call rather than an
    /// ArgumentException.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("FC1880CF-83B9-43A7-A066-C44CE8C82583")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class WMPListBoxCtrlClass : IWMPListBoxCtrl, WMPListBoxCtrl
    {
        /// <summary>
        /// Returns the string at the given position as a BSTR converted to a managed string. This
        /// is a method with its own dispatch ID, not an indexed property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6111)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string getItem([System.Runtime.InteropServices.InAttribute()] int nPos);
        /// <summary>
        /// Takes the position first and the text second. Swapping them in a change would still
        /// compile only if the types matched, which they do not, but the order must mirror the COM
        /// signature in any case.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6112)]
        public virtual extern void insertItem([System.Runtime.InteropServices.InAttribute()] int nPos, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string newVal);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6113)]
        public virtual extern void appendItem([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string newVal);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6114)]
        public virtual extern void replaceItem([System.Runtime.InteropServices.InAttribute()] int nPos, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string newVal);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6115)]
        public virtual extern void deleteItem([System.Runtime.InteropServices.InAttribute()] int nPos);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6116)]
        public virtual extern void deleteAll();
        /// <summary>
        /// Both parameters are inputs: a start index and a BSTR text. The int result is whatever
        /// the COM object returns; its meaning for a miss is defined there, not here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6117)]
        public virtual extern int findItem([System.Runtime.InteropServices.InAttribute()] int nStartIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string newVal);
        /// <summary>
        /// Uses ID 6118 on this interface. The playlist class declares a member with the same name
        /// under 5631, and the two are not interchangeable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6118)]
        public virtual extern int getNextSelectedItem([System.Runtime.InteropServices.InAttribute()] int nStartIndex);
        /// <summary>
        /// A bool with no MarshalAs is sent by COM interop as VARIANT_BOOL by default, so true
        /// arrives as -1 and false as 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6122)]
        public virtual extern void setSelectedState([System.Runtime.InteropServices.InAttribute()] int nPos, [System.Runtime.InteropServices.InAttribute()] bool vbSelected);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6123)]
        public virtual extern void show();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6124)]
        public virtual extern void dismiss();
    }


    /// <summary>
    /// Playlist wrapper with the widest set of members here, dispatch IDs 5623 to 5649. Selection
    /// and checked state are read and written through index-based calls that the COM object
    /// resolves.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("5F9CFD93-8CAD-11D3-9A7E-00C04F8EFB70")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class WMPPlaylistCtrlClass : IWMPPlaylistCtrl, WMPPlaylistCtrl
    {
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5623)]
        public virtual extern void copy();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5624)]
        public virtual extern void abortCopy();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5625)]
        public virtual extern void deleteSelected();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5626)]
        public virtual extern void deleteSelectedFromLibrary();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5628)]
        public virtual extern void moveSelectedUp();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5629)]
        public virtual extern void moveSelectedDown();
        /// <summary>
        /// Marshaled as IDispatch, so the argument must expose IDispatch. A COM object passes
        /// through its existing pointer, while a managed object is wrapped in a callable wrapper,
        /// and null goes through as a null pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5630)]
        public virtual extern void addSelectedToPlaylist([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pdispPlaylist);
        /// <summary>
        /// Returns an int from a start index. Callers stepping through items feed each result back
        /// in as the next start index, and only the COM object decides what value ends the walk.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5631)]
        public virtual extern int getNextSelectedItem([System.Runtime.InteropServices.InAttribute()] int nStartIndex);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5632)]
        public virtual extern int getNextCheckedItem([System.Runtime.InteropServices.InAttribute()] int nStartIndex);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5633)]
        public virtual extern void setSelectedState([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] bool vbSelected);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5634)]
        public virtual extern void setCheckedState([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] bool vbChecked);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5635)]
        public virtual extern void sortColumn([System.Runtime.InteropServices.InAttribute()] int nIndex);
        /// <summary>
        /// The column index goes in as an int and the mode as a BSTR. The mode text is not
        /// validated in managed code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5636)]
        public virtual extern void setColumnResizeMode([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string newMode);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5637)]
        public virtual extern void setColumnWidth([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] int nWidth);
        /// <summary>
        /// Marshaled as Interface rather than IDispatch, so the returned pointer is wrapped
        /// directly as IWMPPlaylist. The call fails if the COM object cannot supply that interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(5645)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern IWMPPlaylist get_itemPlaylist([System.Runtime.InteropServices.InAttribute()] int nIndex);
        /// <summary>
        /// The four members ending in 2 take IDs 5646 to 5649 and are separate dispatch members
        /// from getNextSelectedItem, getNextCheckedItem, setSelectedState and setCheckedState. They
        /// share signatures but are not aliases in this declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5646)]
        public virtual extern int getNextSelectedItem2([System.Runtime.InteropServices.InAttribute()] int nStartIndex);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5647)]
        public virtual extern int getNextCheckedItem2([System.Runtime.InteropServices.InAttribute()] int nStartIndex);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5648)]
        public virtual extern void setSelectedState2([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] bool vbSelected);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5649)]
        public virtual extern void setCheckedState2([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] bool vbChecked);
    }


    /// <summary>
    /// ComSourceInterfaces names the event interface in a string that is null-separated and ends
    /// with a double null. Together with implementing IWMPRegionalButtonEvents_Event, this lets
    /// managed handlers subscribe to the button's events through COM connection points. The
    /// interface name in the string must stay in step with the declared type.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("WMPUI.IWMPRegionalButtonEvents\0\0")]
    [System.Runtime.InteropServices.GuidAttribute("09AEFF11-69EF-11D3-BD4D-00C04F6EA5AE")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class WMPRegionalButtonClass : IWMPRegionalButton, WMPRegionalButton, IWMPRegionalButtonEvents_Event
    {
        /// <summary>
        /// Takes no arguments, unlike WMPRegionalButtonCtrlClass.click, which takes a button
        /// number. The two are distinct members with IDs 5344 and 5314.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5344)]
        public virtual extern void click();
    }


    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("AE3B6831-25A9-11D3-BD41-00C04F6EA5AE")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class WMPRegionalButtonCtrlClass : IWMPRegionalButtonCtrl, WMPRegionalButtonCtrl
    {
        /// <summary>
        /// Returns the new object as IDispatch wrapped in a plain object. Callers cast it to the
        /// interface they need, and the cast fails at run time if the object lacks it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5312)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        public virtual extern object createButton();
        /// <summary>
        /// Looks up by int number and returns the result as an IDispatch-backed object. The number
        /// is not range-checked in managed code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5313)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        public virtual extern object getButton([System.Runtime.InteropServices.InAttribute()] int nButton);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5314)]
        public virtual extern void click([System.Runtime.InteropServices.InAttribute()] int nButton);
    }


    /// <summary>
    /// Video settings wrapper. It declares a single member, so everything else it offers comes from
    /// the interfaces it lists.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("AE7BFAFE-DCC8-4A73-92C8-CC300CA88859")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class WMPVideoSettingsCtrlClass : IWMPVideoSettingsCtrl, WMPVideoSettingsCtrl
    {
        /// <summary>
        /// ID 5904 ties this reset to the video settings interface. It is unrelated to the
        /// equalizer reset at 5814.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5904)]
        public virtual extern void reset();
    }

    /// <summary>
    /// The members take the implicit int values 0, 1 and 2 in declaration order. Reordering them or
    /// inserting one shifts those numbers and changes what any value exchanged with the COM side
    /// means.
    /// </summary>
    public enum SPEAKER_SIZE
    {

        SS_HEADPHONE,

        SS_MEDIUM,

        SS_LARGE,
    }
}

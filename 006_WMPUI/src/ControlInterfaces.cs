/*
 * Declares the COM interop contracts that managed code uses to talk to native player UI controls.
 * There is one IUnknown-based callback interface for equalizer changes, three dispinterfaces for
 * button and slider events, and dual interfaces for edit, effects, equalizer-settings and
 * layout-settings controls. Parameterless delegates match the event methods. Each GUID is the
 * interface identity that the runtime's wrappers query for. Calls on IUnknown and dual interfaces
 * bind by vtable slot, so declaration order matters, while dispatch-only interfaces bind by
 * DispId. None of these types holds state.
 */
namespace WMPUI {
    using System.Runtime.InteropServices;
    using System.Security;
    
    
    /// <summary>
    /// Derives only from IUnknown, with no IDispatch, so every method is reached by its vtable slot
    /// in declaration order. Inserting, removing or reordering a member shifts every later slot and
    /// sends native calls to the wrong method.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("55A4B1C2-64EE-4DBC-9BD2-194AEA477978")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    public interface IEQDataEvent {
        
        /// <summary>
        /// All arguments here are in-only and passed by value as a 32-bit int and a 32-bit float.
        /// Nothing in this declaration checks the index against a band count or range.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LevelChanged([System.Runtime.InteropServices.InAttribute()] int iIndex, [System.Runtime.InteropServices.InAttribute()] float flValue);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BypassChanged([System.Runtime.InteropServices.InAttribute()] int fBypass);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PresetChanged([System.Runtime.InteropServices.InAttribute()] int nPreset);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EnhancedAudioChanged([System.Runtime.InteropServices.InAttribute()] int fEnhancedAudio);
        
        /// <summary>
        /// The enum crosses the boundary as its underlying integer value. ComAliasName only records
        /// the type-library alias and does not change how the value is marshaled.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SpeakerSizeChanged([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("WMPUI.SPEAKER_SIZE")] SPEAKER_SIZE eSpeakerSize);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TruBassLevelChanged([System.Runtime.InteropServices.InAttribute()] float flTruBassLevel);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void WowLevelChanged([System.Runtime.InteropServices.InAttribute()] float flWowLevel);
    }

    /// <summary>
    /// A pure dispinterface, so events arrive through IDispatch::Invoke and are matched by DispId
    /// rather than by position. Changing 5120 would stop the incoming click from reaching onclick.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("BB17FFF7-1692-4555-918A-6AF7BFACEDD2")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IWMPButtonCtrlEvents {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5120)]
        void onclick();
    }
    
    /// <summary>
    /// This delegate matches the parameterless void signature of onclick. ComVisible(false) keeps it
    /// out of COM.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IWMPButtonCtrlEvents_onclickEventHandler();

    /// <summary>
    /// Also dispatch-only, so the three events are told apart solely by DispIds 5020, 5021 and
    /// 5022. Their order in the source does not matter, but each id must stay paired with its
    /// method.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("95F45AA4-ED0A-11D2-BA67-0000F80855E6")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IWMPCustomSliderCtrlEvents {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5020)]
        void ondragbegin();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5021)]
        void ondragend();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5022)]
        void onpositionchange();
    }

    /// <summary>
    /// Each of these three delegates has the same parameterless void shape as one slider event
    /// method, so a handler can be attached per event. ComVisible(false) keeps them out of COM, as
    /// with the button delegate.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IWMPCustomSliderCtrlEvents_ondragbeginEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IWMPCustomSliderCtrlEvents_ondragendEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IWMPCustomSliderCtrlEvents_onpositionchangeEventHandler();

    /// <summary>
    /// Has no InterfaceType attribute, so the runtime treats it as dual, matching the FDual flag.
    /// It can be called through the vtable or by DispId, so member order and DispIds must both stay
    /// as declared. DefaultMember names "value" as the member late-bound callers use when none is
    /// given.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("70E1217C-C617-4CFD-BD8A-69CA2043E70B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    [System.Reflection.DefaultMemberAttribute("value")]
    public interface IWMPEditCtrl {
        
        /// <summary>
        /// The returned BSTR is copied into a managed string and released by the marshaler, so
        /// callers never free it. A null BSTR comes back as null.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6012)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getLine([System.Runtime.InteropServices.In()] int nIndex);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6013)]
        int getSelectionStart();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6014)]
        int getSelectionEnd();
        
        /// <summary>
        /// Takes two int positions and pairs with getSelectionStart and getSelectionEnd. The
        /// declaration itself enforces no ordering between nStart and nEnd.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6015)]
        void setSelection([System.Runtime.InteropServices.In()] int nStart, [System.Runtime.InteropServices.In()] int nEnd);
        
        /// <summary>
        /// The managed string is marshaled as a newly allocated BSTR for the duration of the call.
        /// A null string is passed as a null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6016)]
        void replaceSelection([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr), System.Runtime.InteropServices.In()] string newVal);
        
        /// <summary>
        /// This method and getLineFromChar both take and return plain ints, so any out-of-range
        /// handling happens on the native side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6017)]
        int getLineIndex([System.Runtime.InteropServices.In()] int nIndex);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6018)]
        int getLineFromChar([System.Runtime.InteropServices.In()] int nPosition);
    }

    /// <summary>
    /// Dual for the same reason as IWMPEditCtrl, so vtable order after the IDispatch slots and each
    /// DispId from 5502 to 5522 must be preserved.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A9EFAB80-0A60-4C3F-BBD1-4558DD2A9769")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface IWMPEffectsCtrl {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5502)]
        void next();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5503)]
        void previous();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5504)]
        void settings();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5509)]
        void nextEffect();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5510)]
        void previousEffect();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5511)]
        void nextPreset();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5512)]
        void previousPreset();
        
        /// <summary>
        /// SpecialName together with the get_ prefix marks this as the getter of an indexed
        /// property. C# callers invoke it directly as get_effectType(index), and the BSTR result
        /// arrives as a managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(5522)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_effectType([System.Runtime.InteropServices.In()] int index);
    }
    
    /// <summary>
    /// Dual interface whose preset navigation methods carry their own DispIds (5816, 5817),
    /// separate from the like-named ones on IWMPEffectsCtrl. Each call therefore resolves within
    /// its own interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("2BD3716F-A914-49FB-8655-996D5F495498")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface IWMPEqualizerSettingsCtrl {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5814)]
        void reset();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5816)]
        void nextPreset();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5817)]
        void previousPreset();
        
        /// <summary>
        /// Indexed-property getter in the same form as get_effectType. It takes an int index and
        /// returns the title as a marshaled BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(5828)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_presetTitle([System.Runtime.InteropServices.In()] int iIndex);
    }
    
    /// <summary>
    /// Lacks both an InterfaceType attribute and DispIds, so the runtime binds it as dual by vtable
    /// slot. The two methods must stay in this order even though the type-library flag is only
    /// FDispatchable.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B2C2D18E-97AF-4B6A-A56B-2FFFF470FB81")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IWMPLayoutSettingsDispatch {
        
        /// <summary>
        /// Both the name argument and the result are BSTRs. The input is allocated for the call,
        /// and the returned string is copied into managed memory and freed by the marshaler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getNamedString([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName);
        
        /// <summary>
        /// Sends the duration as a 32-bit int and receives the formatted text as a BSTR converted
        /// to a managed string. Values beyond int range cannot be passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getDurationStringFromSeconds([System.Runtime.InteropServices.In()] int lDurationVal);
    }
}

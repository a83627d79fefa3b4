/*
 * Declares a dual COM interface for a viewer control that extends IDA2ViewerControl with running
 * added behaviors, lifecycle control, an error-handler scriptlet and named preferences, all
 * implemented by an unmanaged object reached through a runtime-callable wrapper.
 */
#pragma warning disable 108
#pragma warning disable 114
namespace DirectAnimation {
    
    
    /// <summary>
    /// The IID here differs from the windowed interface's, so holding one does not imply the object
    /// supports the other.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("09509866-79AA-11D2-8BF5-00C04FC2F51D")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(4160))]
    public interface IDA3ViewerControl : IDA2ViewerControl {
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        void AddBehaviorToRun(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DABehavior pBehavior);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        void Start();
        
        /// <summary>
        /// The scriptlet crosses as a BSTR; a null string is passed as a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        void RegisterErrorHandler(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In] string scriptlet);
        
        /// <summary>
        /// The name is marshaled as a BSTR and the value as a VARIANT, so any VARIANT-compatible
        /// type can be passed, and GetPreference returns one in that same form.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        void SetPreference(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In] string pref, 
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In] object val);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetPreference(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In] string pref);
        
        /// <summary>
        /// Stop, Pause, Resume and Tick use DispIds that differ from the same-named members of the
        /// windowed interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610874880)]
        void Stop();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610874881)]
        void Pause();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610874882)]
        void Resume();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610874883)]
        void Tick();
    }
}
#pragma warning restore 108
#pragma warning restore 114

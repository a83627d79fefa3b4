/*
 * Declares the windowed dual COM interface, extending IDA2ViewerControlWindowed with the same
 * member names and signatures as IDA3ViewerControl under its own IID.
 */
#pragma warning disable 108
#pragma warning disable 114
namespace DirectAnimation {
    
    
    /// <summary>
    /// A cast queries for this exact Guid, so the object must implement this interface itself;
    /// supporting IDA3ViewerControl alone is not enough.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("09509867-79AA-11D2-8BF5-00C04FC2F51D")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(4160))]
    public interface IDA3ViewerControlWindowed : IDA2ViewerControlWindowed {
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        void AddBehaviorToRun(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DABehavior pBehavior);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        void Start();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        void RegisterErrorHandler(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In] string scriptlet);
        
        /// <summary>
        /// SetPreference and GetPreference use 1610874880 and 1610874881 here, while
        /// IDA3ViewerControl uses 1610809344 and 1610809345, so late-bound callers must use the ids
        /// of the interface they actually hold.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610874880)]
        void SetPreference(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In] string pref, 
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In] object val);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610874881)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetPreference(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In] string pref);
        
        /// <summary>
        /// Stop through Tick continue at 1610940416 to 1610940419, again not matching the
        /// non-windowed interface's ids for the same names.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610940416)]
        void Stop();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610940417)]
        void Pause();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610940418)]
        void Resume();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610940419)]
        void Tick();
    }
}
#pragma warning restore 108
#pragma warning restore 114

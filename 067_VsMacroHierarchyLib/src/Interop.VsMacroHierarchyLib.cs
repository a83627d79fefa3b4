/*
 * Declares the managed side of a COM type library: property interfaces and dispatch-id enums for
 * root, project, module and macro nodes, a creatable host extender class, and two event provider
 * and sink helper pairs. Each provider gets its container through a cast in its constructor. Its
 * Init then looks up one connection point by a fixed interface id and starts an empty sink list.
 * The constructor must therefore run before Init.
 */
namespace VsMacroHierarchyLib {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    ///_dispEnvironmentEvents_SinkHelper
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _dispEnvironmentEvents_SinkHelper : _dispEnvironmentEvents {
        /// <summary>
        /// Zeroed at construction; because the field is public, any other value is stored by code
        /// outside the helper.
        /// </summary>
        public int m_dwCookie;
        internal  _dispEnvironmentEvents_SinkHelper() { m_dwCookie = 0; }
    }

    /// <summary>
    ///EventProvider source class
    ///</summary>
    internal sealed partial class _dispEnvironmentEvents_EventProvider : _dispEnvironmentEvents_Event, System.IDisposable {
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Looks up the connection point for one event interface and keeps it, then starts an empty
        /// list for sink helpers.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // The interface id comes from a 16-byte array in the Guid(byte[]) layout, and any
            // other array length makes this constructor throw ArgumentException.
            System.Guid guid = new System.Guid(
                new byte[] { 
            0, 243, 101, 134, 53, 
            42, 52, 65, 189, 214, 
            95, 91, 236, 52, 63, 
            155});
            // Uses the container stored by the constructor; if a null was passed there, this call
            // throws NullReferenceException.
            m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
            m_ConnectionPoint = pCP;
            // A new list is created on every call, so helpers held from an earlier Init are no
            // longer referenced here.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _dispEnvironmentEvents_EventProvider(object objConnectionPointContainer) {
            // An object that does not implement the container interface fails this explicit cast
            // with InvalidCastException, while null passes and only fails later in Init.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)objConnectionPointContainer;
        }
    
        public void Dispose() {
            // Runs finalization work directly, then tells the garbage collector not to run the
            // finalizer again for this instance.
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    ///_dispVSHostExtender_SinkHelper
    ///</summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _dispVSHostExtender_SinkHelper : _dispVSHostExtender {
        public int m_dwCookie;
        internal  _dispVSHostExtender_SinkHelper() { m_dwCookie = 0; }
    }

    /// <summary>
    ///EventProvider source class
    ///</summary>
    internal sealed partial class _dispVSHostExtender_EventProvider : _dispVSHostExtender_Event, System.IDisposable {
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Same steps as the environment provider's Init, using a different 16-byte interface id.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            System.Guid guid = new System.Guid(
                new byte[] { 
            145, 150, 147, 14, 16, 
            91, 91, 76, 153, 204, 
            59, 124, 213, 157, 126, 
            120});
            m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _dispVSHostExtender_EventProvider(object objConnectionPointContainer) {
            // Same cast rules as the environment provider: a wrong type throws here and a null
            // fails only in Init.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)objConnectionPointContainer;
        }
    
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// ComImport with this Guid binds the interface to an existing COM interface id, and FHidden
    /// keeps it out of type browsers.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("5C349077-1DE7-42EE-B674-783F82B30ADA")]
    public interface IMacroProps {
        /// <summary>
        /// Strings cross the COM boundary as BSTRs in both directions, and late-bound callers reach
        /// each property by its DispId number.
        /// </summary>
        [DispId(1)] string Name { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(2)] string Description { [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)] [param: MarshalAs(UnmanagedType.BStr)] set; }
    }

    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("735907B9-E4AE-4C53-AB09-A58C1E67567D")]
    public interface IModuleProps {
        [DispId(1)] string Name { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
    }

    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("8B386EFE-A49E-4301-8ECB-405C62FEBC26")]
    public interface IProjectProps {
        [DispId(1)] string Name { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(2)] string Path { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(3)] string Security { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(4)] string StorageFormat { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [param: MarshalAs(UnmanagedType.BStr)] set; }
    }

    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("9B041ECA-5A20-4280-8284-B9FD8A527722")]
    public interface IRootProps {
        /// <summary>
        /// The getter and setter are marked FHidden, so this property is hidden even though it can
        /// still be read and set.
        /// </summary>
        [DispId(1)] string DefaultSecurity { [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)] [param: MarshalAs(UnmanagedType.BStr)] set; }
    }

    /// <summary>
    /// These values line up with the DispIds of IProjectProps in order, 1 through 4, although the
    /// second one is named File, not Path.
    /// </summary>
    public enum _PROJECTDISPIDS {
        PROJECTDISPID_Name = 1,
        PROJECTDISPID_File = 2,
        PROJECTDISPID_Security = 3,
        PROJECTDISPID_StorageFormat = 4,
    }

    /// <summary>
    /// Its one value, 1, matches the DispId of DefaultSecurity on IRootProps.
    /// </summary>
    public enum _ROOTDISPIDS {
        ROOTDISPID_DefaultSecurity = 1,
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FHidden), Guid("B6508810-45C9-49EE-9C43-81D1DBA5B5BF")]
    public interface _VSHostExtender {
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Index();
    }

    /// <summary>
    /// Instances are COM objects created from this class id, and the ComSourceInterfaces string
    /// names the event interface, ending in a double null terminator.
    /// </summary>
    [ComImport, Guid("56A08390-6D16-4193-81B8-61A5E4845AEB"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComSourceInterfaces("VsMacroHierarchyLib._dispVSHostExtender\0\0")]
    public class VSHostExtenderClass : _VSHostExtender, VSHostExtender, _dispVSHostExtender_Event {
        /// <summary>
        /// These methods have no managed body, and calls go to the underlying COM object through
        /// the runtime.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Delete();
        
        [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Index();
    }
}

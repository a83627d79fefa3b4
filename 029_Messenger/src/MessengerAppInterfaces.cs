/*
 * Declares managed views of the Messenger application's COM automation interfaces so .NET code can
 * drive a running Messenger instance. Through them a caller can open the logon, options, contact,
 * IM, phone, pager and audio-tuning windows, read the application's name and paths, move and show
 * its main window, and set credentials. Each interface is a ComImport declaration with no managed
 * bodies, so the runtime forwards every call to the COM object through interop. IMessengerApp2
 * extends IMessengerApp and IMessengerApp3 extends IMessengerApp2; each later interface declares
 * every inherited method again with new and the same DispId, then adds its own members. Strings
 * cross as BSTR, user and optional arguments as VARIANT, and returned windows as COM interface
 * pointers.
 */
namespace Messenger
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// IMessengerApp Interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F3A614DD-ABE0-11D2-A441-00C04F795683")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(64)))]
    public interface IMessengerApp
    {
        
        /// <summary>
        /// Returns the application object as an IDispatch reference typed as object, so members can
        /// only be reached late-bound, through dynamic or a cast; the property and its getter carry
        /// the same DispId so both name one member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        object Application
        {
            // InternalCall with no body is how a ComImport member is declared: the runtime
            // supplies the call through the COM wrapper, so no managed code runs and nothing can
            // be added here.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
        }        
        
        /// <summary>
        /// Parent is read-only and also arrives as IDispatch wrapped in object, so callers must
        /// cast it or use dynamic before calling anything on it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        object Parent
        {
            // The return MarshalAs applies to the getter's result only; the property-level DispId
            // alone does not set how the value is marshalled.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// Quit takes no arguments and returns nothing; with default HRESULT translation, a failure
        /// code reported by the COM object is raised as a managed exception rather than returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Quit();
        
        /// <summary>
        /// Name is a read-only string marshalled from a BSTR; a null BSTR from the object arrives
        /// as a null string, so test for null before using it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        string Name
        {
            // The BStr return marshalling here is repeated on FullName and Path; removing it would
            // change how the string is read back across the boundary.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// FullName has its own DispId and getter; the shown declarations state no relation between
        /// it, Name and Path, so each is read by a separate call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        string FullName
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Path is fetched from the object on every read; there is no managed backing field to
        /// cache it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        string Path
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// Opens the logon window; the method returns nothing, so this call alone does not tell the
        /// caller whether logon succeeded.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(200)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LaunchLogonUI();

        /// <summary>
        /// The page argument uses the MOPTDLGPAGE enum and is passed by value; the parameter shares
        /// the enum's name, so inside this signature the name refers to the argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LaunchOptionsUI([System.Runtime.InteropServices.InAttribute()] Messenger.MOPTDLGPAGE MOPTDLGPAGE);

        /// <summary>
        /// The address is sent as a BSTR and marked In, so nothing the object does to it is copied
        /// back into the caller's string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LaunchAddContactUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrEMail);

        /// <summary>
        /// First and last names are required BSTRs; city, state and country are optional VARIANTs,
        /// so a C# caller may omit them and the compiler then passes Type.Missing, which the
        /// marshaller sends as a not-supplied argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LaunchFindContactUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrFirstName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrLastName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrCity, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrState, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrCountry);

        /// <summary>
        /// The user is passed as a VARIANT whose type follows the runtime type of the object given,
        /// so a string becomes a BSTR variant; the window comes back as an IMessengerIMWindow
        /// interface pointer wrapped for managed use.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        Messenger.IMessengerIMWindow LaunchIMUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vUser);
        
        /// <summary>
        /// IMWindows is read-only and returns a collection interface; each read is a fresh COM
        /// call, so two reads may return different wrapper objects.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        Messenger.IMessengerIMWindows IMWindows
        {
            // Interface marshalling on the return hands back the COM pointer as the typed
            // interface instead of an IDispatch object.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// ToolBar is read-write; getter and setter both repeat the property's DispId so a put and
        /// a get address the same member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        bool ToolBar
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
            get;
            // Assigning the property issues one property-put call; there is no managed storage, so
            // reading it back asks the object again.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// StatusBar follows the same read-write pattern as ToolBar, with its own DispId on the
        /// property and both accessors.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        bool StatusBar
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// StatusText is a read-write string marshalled as BSTR in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        string StatusText
        {
            // The getter's return and the setter's value are separate attribute targets, which is
            // why each accessor carries its own BStr MarshalAs.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter's value parameter is In only; the object does not write a new string back
            // into it.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// HWND exposes the main window handle as a 32-bit int and is read-only; wrap it with new
        /// IntPtr(value) before passing it to APIs that take a handle.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        int HWND
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
            get;
        }
        
        /// <summary>
        /// Left, Top, Width and Height are read-write ints, each set by its own COM call, so moving
        /// and resizing the window takes four separate assignments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        int Left
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
            get;
            // The setter's value is In only; reading Left afterward issues a new get call rather
            // than returning the value just assigned.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        int Top
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Width shares the accessor pattern of Left and Top: one DispId for the property, its
        /// getter and its setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        int Width
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        int Height
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Visible is a read-write flag for the main window; like the other properties, both
        /// accessors use the same DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        bool Visible
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }

        /// <summary>
        /// AutoLogon takes no arguments, so which credentials it uses is decided on the object
        /// side, not by this call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(222)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AutoLogon();
        
        /// <summary>
        /// C# gives every indexer in a type the same name, so this set-only indexer is emitted as
        /// FirstTimeCredentials; callers write app[user, password, service] = value with an int
        /// value.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerNameAttribute("FirstTimeCredentials")]
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        int this[[System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrUser, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrPassword, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Messenger.IMsgrService pService] {
            // Only a setter is declared, so reading app[user, password, service] does not compile;
            // the user and password strings go as BSTRs and the service as an interface pointer.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }

        /// <summary>
        /// A second parameterized property cannot sit beside the FirstTimeCredentials indexer under
        /// another name, so CachedPassword's setter is written as a plain method marked
        /// SpecialName; callers call set_CachedPassword directly, with the bool p3 last in the
        /// value position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_CachedPassword([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrUser, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrPassword, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Messenger.IMsgrService pService, [System.Runtime.InteropServices.InAttribute()] bool p3);

        /// <summary>
        /// muType selects a MURLTYPE member; the extra information is an optional VARIANT and may
        /// be omitted, which sends a not-supplied argument as with LaunchFindContactUI.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(223)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RequestURLPost([System.Runtime.InteropServices.InAttribute()] Messenger.MURLTYPE muType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrAdditionalInfo);
        
        /// <summary>
        /// TaskbarIcon uses DispId 224, following the methods at 222 and 223 rather than the large
        /// values of the other properties; getter and setter repeat it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(224)]
        bool TaskbarIcon
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(224)]
            get;
            // Setting TaskbarIcon is a single property-put on the object; the value is In only.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(224)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
    }

    /// <summary>
    /// Extends IMessengerApp and declares each of its nine inherited methods again with new and an
    /// identical DispId; properties and the indexer are only inherited, so they are reached through
    /// the base declarations.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("FF55D627-CF5B-40DE-850F-62D20BC241C8")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(64)))]
    public interface IMessengerApp2 : Messenger.IMessengerApp
    {
        
        /// <summary>
        /// new hides IMessengerApp.Quit on this type; because DispId 100 matches, dispatch through
        /// either interface names the same member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void Quit();

        [System.Runtime.InteropServices.DispIdAttribute(200)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void LaunchLogonUI();

        /// <summary>
        /// The redeclared signature must match the base exactly, including MarshalAs and In on each
        /// parameter, or the two declarations would marshal the call differently.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void LaunchOptionsUI([System.Runtime.InteropServices.InAttribute()] Messenger.MOPTDLGPAGE MOPTDLGPAGE);

        [System.Runtime.InteropServices.DispIdAttribute(202)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void LaunchAddContactUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrEMail);

        /// <summary>
        /// Same optional VARIANT arguments as the base version, so omitted city, state or country
        /// still arrive as not-supplied on this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void LaunchFindContactUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrFirstName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrLastName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrCity, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrState, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrCountry);

        /// <summary>
        /// Returns IMessengerIMWindow just as the base declaration does, with the same Interface
        /// marshalling on the result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new Messenger.IMessengerIMWindow LaunchIMUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vUser);

        [System.Runtime.InteropServices.DispIdAttribute(222)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void AutoLogon();

        /// <summary>
        /// Hides the base set_CachedPassword with the same four parameters, SpecialName and DispId,
        /// so p3 is still the value passed last.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        new void set_CachedPassword([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrUser, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrPassword, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Messenger.IMsgrService pService, [System.Runtime.InteropServices.InAttribute()] bool p3);

        /// <summary>
        /// Repeats RequestURLPost with DispId 223 and the optional VARIANT, so calls through this
        /// interface behave the same as through the base.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(223)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void RequestURLPost([System.Runtime.InteropServices.InAttribute()] Messenger.MURLTYPE muType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrAdditionalInfo);

        /// <summary>
        /// New at this level: the user goes as a VARIANT and the MUSERPROPERTY argument
        /// ePhoneNumber picks which user property the phone window uses.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(225)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LaunchPhoneUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vUser, [System.Runtime.InteropServices.InAttribute()] Messenger.MUSERPROPERTY ePhoneNumber);

        /// <summary>
        /// hwndParent is a window handle passed as a 32-bit int, like HWND on the base interface;
        /// convert an IntPtr with ToInt32 before passing it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(226)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LaunchAudioTuningWizard([System.Runtime.InteropServices.InAttribute()] int hwndParent);
    }

    /// <summary>
    /// Extends IMessengerApp2, repeats all eleven of its methods with new and unchanged DispIds,
    /// and adds LaunchPagerUI.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("28E28123-7DC5-45D3-860E-8EE1C3681BD5")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(64)))]
    public interface IMessengerApp3 : Messenger.IMessengerApp2
    {
        
        /// <summary>
        /// Quit keeps DispId 100 at this third level too, so the same member is called whichever of
        /// the three interfaces is used.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void Quit();

        [System.Runtime.InteropServices.DispIdAttribute(200)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void LaunchLogonUI();

        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void LaunchOptionsUI([System.Runtime.InteropServices.InAttribute()] Messenger.MOPTDLGPAGE MOPTDLGPAGE);

        [System.Runtime.InteropServices.DispIdAttribute(202)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void LaunchAddContactUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrEMail);

        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void LaunchFindContactUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrFirstName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrLastName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrCity, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrState, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrCountry);

        /// <summary>
        /// The IM window is returned through this interface as well, with the user argument still
        /// marshalled as a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new Messenger.IMessengerIMWindow LaunchIMUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vUser);

        [System.Runtime.InteropServices.DispIdAttribute(222)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void AutoLogon();

        /// <summary>
        /// The SpecialName setter is repeated here so set_CachedPassword is declared directly on
        /// this interface with the same four arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        new void set_CachedPassword([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrUser, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrPassword, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Messenger.IMsgrService pService, [System.Runtime.InteropServices.InAttribute()] bool p3);

        [System.Runtime.InteropServices.DispIdAttribute(223)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void RequestURLPost([System.Runtime.InteropServices.InAttribute()] Messenger.MURLTYPE muType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vbstrAdditionalInfo);

        /// <summary>
        /// LaunchPhoneUI and LaunchAudioTuningWizard are declared again here, keeping DispIds 225
        /// and 226 from IMessengerApp2.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(225)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void LaunchPhoneUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vUser, [System.Runtime.InteropServices.InAttribute()] Messenger.MUSERPROPERTY ePhoneNumber);

        /// <summary>
        /// The parent handle is still a 32-bit int; only this redeclaration and the one in
        /// IMessengerApp2 carry DispId 226.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(226)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void LaunchAudioTuningWizard([System.Runtime.InteropServices.InAttribute()] int hwndParent);

        /// <summary>
        /// LaunchPagerUI mirrors LaunchIMUI: the user is a VARIANT and the result is an
        /// IMessengerIMWindow interface pointer, here under DispId 227.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(227)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        Messenger.IMessengerIMWindow LaunchPagerUI([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vUser);
    }
}

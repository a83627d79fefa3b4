/*
 * Declares managed views of COM calendar types: item-service interfaces, adapter interfaces,
 * interfaces with date and name properties, and three creatable classes whose extern members the
 * runtime forwards to a COM object. No member has a managed body. Each call goes through the
 * interface's vtable in declaration order, or through IDispatch by DispId when a caller late-binds
 * to a dual interface. A client creates a class with new, which asks COM for the object by its
 * class GUID, then calls through the class or through a cast to one of its interfaces. A failing
 * HRESULT is thrown as an exception, so each declared return type is the COM retval.
 */
namespace CALADAPTERLib
{

    #pragma warning disable 108
    #pragma warning disable 3
    /// <summary>
    /// This interface is IUnknown-only, so callers reach it purely by vtable and its DispIds play
    /// no part in those calls. Each accessor takes its own slot after the three IUnknown slots, in
    /// declaration order: birthday get 3 and set 4, alarmTime get 5 and set 6, name get 7 and set
    /// 8, Id get 9 and set 10. Inserting or reordering members would call the wrong native
    /// function.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.GuidAttribute("04ABAD28-B3C7-11D3-80E3-0004AC9662F1"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]  
    public interface IBirthday2 {
        /// virtual _DateTime get_birthday()
        /// DISPID=1610678272 (0x60020000)
        [System.Runtime.InteropServices.DispId(1610678272)]
        System.DateTime birthday {
            // DateTime crosses as an OLE Automation DATE, a double that counts days and holds the
            // time of day as its fraction, so 6:00 shows up as .25. Ticks below a millisecond are
            // dropped on a round trip.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // [In] marshals the value only toward the COM object. default(DateTime) is sent as
            // 0.0, the DATE epoch, and not as an empty date.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]             set;
        }
        /// virtual _DateTime get_alarmTime()
        /// DISPID=1610678274 (0x60020002)
        [System.Runtime.InteropServices.DispId(1610678274)]
        System.DateTime alarmTime {
            // The DATE conversion is the same as for birthday. The getter sits in slot 5 only
            // because birthday's two accessors come first.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setter in slot 6. The value is sent one way only and nothing comes back.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]             set;
        }
        /// virtual BSTR get_name()
        /// DISPID=1610678276 (0x60020004)
        [System.Runtime.InteropServices.DispId(1610678276)]
        string name {
            // The BSTR result is copied into a managed string and then freed by the marshaler, and
            // a null BSTR arrives as null.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The managed string is copied into a new BSTR for the call. BSTRs are length-counted,
            // so embedded null characters survive the trip.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
set;
        }
        /// virtual long get_Id()
        /// DISPID=1610678280 (0x60020008)
        [System.Runtime.InteropServices.DispId(1610678280)]
        int Id {
            // A COM long is 32 bits, so it maps to C# int with a range of -2147483648 to
            // 2147483647, and not to C# long.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Setter in slot 10, the last slot of this interface.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]             set;
        }
    }

    [System.Runtime.InteropServices.ComImport(), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.GuidAttribute("4C6C8998-830E-4944-8BE1-8EA43CD42C27"), System.Runtime.InteropServices.ComSourceInterfacesAttribute("CALADAPTERLib.IPhoneCalendarNotify2\0\0"), System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class CalendarItemServ2Class : ICalendarItemServ2, CalendarItemServ2, IPhoneCalendarNotify2_Event {
        /// <summary>
        /// The runtime maps this extern method by signature to
        /// ICalendarItemServ2.CreateCalendarItem on the COM object created for this class.
        /// Constructing the class asks COM for the object registered under the class GUID and
        /// throws a COMException when none is registered.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  CalendarItemAttrEx CreateCalendarItem();

        /// <summary>
        /// lIndex is passed in by value as a 32-bit COM long. Nothing here checks its range, so the
        /// COM object decides what an out-of-range index does.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  CalendarItemAttrEx ReadCalendarItem([System.Runtime.InteropServices.In()]  int lIndex);

        /// <summary>
        /// The CLDR_DELETING_METHOD enum is passed as its underlying integer, so the COM side sees
        /// only the number.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void DeleteCalendarItem([System.Runtime.InteropServices.In()]  CLDR_DELETING_METHOD bDelete, [System.Runtime.InteropServices.In()]  int lIndex);

        /// <summary>
        /// The int is the COM retval that the marshaler unwraps after a successful HRESULT, not the
        /// HRESULT itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  int WriteCalendarItem([System.Runtime.InteropServices.In()]  CalendarItemAttrEx CalendarItem);

        /// <summary>
        /// Takes both an item and an index, where WriteCalendarItem takes the item alone and
        /// returns an int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void UpdateCalendarItem([System.Runtime.InteropServices.In()]  CalendarItemAttrEx CalendarItem, [System.Runtime.InteropServices.In()]  int index);

        /// <summary>
        /// All three arguments are input only. dStart crosses as a DATE, so its time of day travels
        /// with it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  CalendarItemAttrEx NextCalendarItem([System.Runtime.InteropServices.In()]  int lStart, [System.Runtime.InteropServices.In()]  CLDR_SEARCH_EXTENSION lSearchExt, [System.Runtime.InteropServices.In()]  System.DateTime dStart);

        /// <summary>
        /// Same parameters in the same order as NextCalendarItem. The COM side reads arguments by
        /// position, so their order must match its definition.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  CalendarItemAttrEx PrevCalendarItem([System.Runtime.InteropServices.In()]  int lStart, [System.Runtime.InteropServices.In()]  CLDR_SEARCH_EXTENSION lSearchExt, [System.Runtime.InteropServices.In()]  System.DateTime dStart);

        /// <summary>
        /// An object return without MarshalAs is marshaled from a VARIANT, so the managed type
        /// depends on what the COM object stores in it; a SAFEARRAY variant, for example, arrives
        /// as a managed array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  object GetUsedIds();

        /// <summary>
        /// short is 16 bits, so the count can only be -32768 to 32767. dDay is a full DATE that
        /// includes the time of day.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  short GetNumberOfNotes([System.Runtime.InteropServices.In()]  System.DateTime dDay);

        /// <summary>
        /// Returns an EltenorAdapterError value taken straight from the COM retval.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  EltenorAdapterError GetLastError();

        /// <summary>
        /// Takes and returns nothing, so any failure can show up only as an exception raised from
        /// its HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void StopListeningEvents();

        /// <summary>
        /// The class's ComSourceInterfaces attribute names IPhoneCalendarNotify2 as its event
        /// source, and \0 separates the names in that list.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void StartListeningEvents();
    }

    [System.Runtime.InteropServices.ComImport(), System.Runtime.InteropServices.ComSourceInterfacesAttribute("CALADAPTERLib.IPhoneCalendarNotify\0\0"), System.Runtime.InteropServices.GuidAttribute("D615B580-E13C-11D2-B1FE-006097B1EBDB"), System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public partial class CalendarItemServClass : ICalendarItemServ, CalendarItemServ, IPhoneCalendarNotify_Event, IHWState {
        /// <summary>
        /// The result is an IDispatch pointer wrapped in a runtime callable wrapper, so callers
        /// reach its members by late binding or by casting it to an interface it supports. DispIds
        /// 1 to 7 repeat those of ICalendarItemServ.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        public virtual extern  object CreateCalendarItem();

        /// <summary>
        /// index is an int because a COM long is 32 bits. The item comes back as IDispatch, as in
        /// CreateCalendarItem.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(2)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        public virtual extern  object ReadCalendarItem([System.Runtime.InteropServices.In()]  int index);

        /// <summary>
        /// Takes only the index, unlike the two-argument ICalendarItemServ2 form.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(3)]
        public virtual extern  void DeleteCalendarItem([System.Runtime.InteropServices.In()]  int index);

        /// <summary>
        /// The argument is marshaled as IDispatch, so the object passed must expose it. An item
        /// returned by CreateCalendarItem or ReadCalendarItem already does.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(4)]
        public virtual extern  int WriteCalendarItem([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]  object CalendarItem);

        /// <summary>
        /// The name arrives as a BSTR and is copied into a managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(5)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern  string GetLastErrorName();

        /// <summary>
        /// The error here is a 16-bit short, where ICalendarItemServEx and ICalendarItemServ2
        /// return an EltenorAdapterError.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(6)]
        public virtual extern  short GetLastError();

        /// <summary>
        /// DispId 7 is the last ICalendarItemServ member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(7)]
        public virtual extern  void DisConnect();

        /// <summary>
        /// Has no DispId and is not an ICalendarItemServ member, so the runtime binds it by
        /// signature to whichever listed interface declares it. The BSTR result is copied into a
        /// managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern  string GetPhoneModel();
    }

    /// <summary>
    /// IUnknown-only interface with a single property, so the alarmTime getter sits in slot 3 and
    /// the setter in slot 4. Its DispId matches IBirthday2's alarmTime but has no effect on vtable
    /// calls.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.GuidAttribute("659F98E3-86E4-11D3-893E-009027342A51"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]  
    public interface IBirthdayEx {
        /// virtual _DateTime get_alarmTime()
        /// DISPID=1610678274 (0x60020002)
        [System.Runtime.InteropServices.DispId(1610678274)]
        System.DateTime alarmTime {
            // The DATE returned by the COM object is converted to DateTime, with the fractional
            // day becoming the time of day.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Input only. A DateTime is rounded to whole milliseconds when it becomes a DATE.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]             set;
        }
    }

    /// <summary>
    /// The class implements both ICalendarItemServEx and ICalendarItemServ2, whose
    /// CreateCalendarItem, ReadCalendarItem and GetLastError take the same parameters. C# cannot
    /// overload on return type alone, so the ICalendarItemServ2 versions are explicit
    /// implementations reached only through a cast. Members whose parameter lists differ, such as
    /// the two DeleteCalendarItem forms, sit side by side as public overloads.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.GuidAttribute("D7410D28-8532-11D3-893E-009027342A51"), System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class CalendarItemServExClass : ICalendarItemServEx, CalendarItemServEx, ICalendarItemServ2 {
        /// <summary>
        /// A call on a class-typed variable reaches ICalendarItemServEx and returns an
        /// IUnknown-marshaled object. Cast to ICalendarItemServ2 to get a CalendarItemAttrEx
        /// instead.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        public virtual extern  object CreateCalendarItem();

        /// <summary>
        /// Same split as CreateCalendarItem: a class-typed call returns the IUnknown object, and
        /// the ICalendarItemServ2 version returns a CalendarItemAttrEx.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        public virtual extern  object ReadCalendarItem([System.Runtime.InteropServices.In()]  int lIndex);

        /// <summary>
        /// The single-index form from ICalendarItemServEx. The two-argument overload belongs to
        /// ICalendarItemServ2.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void DeleteCalendarItem([System.Runtime.InteropServices.In()]  int lIndex);

        /// <summary>
        /// The marshaler passes the object's IUnknown pointer. The int is the retval.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  int WriteCalendarItem([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]  object CalendarItem);

        /// <summary>
        /// Because this method is public, class-typed calls use ICalendarItemServEx's GetLastError
        /// slot. The explicit ICalendarItemServ2.GetLastError below keeps that interface's call
        /// apart even though the two signatures match.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  EltenorAdapterError GetLastError();

        /// <summary>
        /// DisConnect comes only from ICalendarItemServEx; ICalendarItemServ2 declares no such
        /// method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void DisConnect();

        /// <summary>
        /// Reached as ((ICalendarItemServ2)obj).CreateCalendarItem(), which calls through
        /// ICalendarItemServ2's vtable, a separate interface pointer from the Ex one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern  CalendarItemAttrEx ICalendarItemServ2.CreateCalendarItem();

        /// <summary>
        /// Explicit for the same reason as CreateCalendarItem: its parameters match the public
        /// IUnknown-returning ReadCalendarItem.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern  CalendarItemAttrEx ICalendarItemServ2.ReadCalendarItem([System.Runtime.InteropServices.In()]  int lIndex);

        /// <summary>
        /// Public overload that the compiler picks whenever two arguments are given.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void DeleteCalendarItem([System.Runtime.InteropServices.In()]  CLDR_DELETING_METHOD bDelete, [System.Runtime.InteropServices.In()]  int lIndex);

        /// <summary>
        /// Overloads the object-taking WriteCalendarItem. An argument typed CalendarItemAttrEx
        /// picks this overload at compile time, while one typed object picks the Ex form.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  int WriteCalendarItem([System.Runtime.InteropServices.In()]  CalendarItemAttrEx CalendarItem);

        /// <summary>
        /// Exists only on ICalendarItemServ2, so it needs no cast.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void UpdateCalendarItem([System.Runtime.InteropServices.In()]  CalendarItemAttrEx CalendarItem, [System.Runtime.InteropServices.In()]  int index);

        /// <summary>
        /// Same parameters as in ICalendarItemServ2. dStart crosses as a DATE.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  CalendarItemAttrEx NextCalendarItem([System.Runtime.InteropServices.In()]  int lStart, [System.Runtime.InteropServices.In()]  CLDR_SEARCH_EXTENSION lSearchExt, [System.Runtime.InteropServices.In()]  System.DateTime dStart);

        /// <summary>
        /// Mirrors NextCalendarItem parameter for parameter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  CalendarItemAttrEx PrevCalendarItem([System.Runtime.InteropServices.In()]  int lStart, [System.Runtime.InteropServices.In()]  CLDR_SEARCH_EXTENSION lSearchExt, [System.Runtime.InteropServices.In()]  System.DateTime dStart);

        /// <summary>
        /// The VARIANT result is converted to whatever managed type matches its content.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  object GetUsedIds();

        /// <summary>
        /// The 16-bit result limits the count to 32767.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  short GetNumberOfNotes([System.Runtime.InteropServices.In()]  System.DateTime dDay);

        /// <summary>
        /// Explicit so that class-typed GetLastError calls go only to the ICalendarItemServEx slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern  EltenorAdapterError ICalendarItemServ2.GetLastError();

        /// <summary>
        /// Declared only by ICalendarItemServ2, so it stays public without a conflict.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void StopListeningEvents();

        /// <summary>
        /// Same as StopListeningEvents: a plain vtable call with no arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern  void StartListeningEvents();
    }

    /// <summary>
    /// Dual interface. Early-bound calls use vtable slots 7 to 13, after the three IUnknown and
    /// four IDispatch slots, and late-bound callers use DispIds 1 to 7. Both numberings must match
    /// the COM definition, so members cannot be reordered or given new DispIds.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.GuidAttribute("844427AF-4642-11D1-B1FB-006097838405"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual|System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]  
    public interface ICalendarItemServ {
        /// virtual void* CreateCalendarItem()
        /// DISPID=1 (0x1)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object CreateCalendarItem();

        /// virtual void* ReadCalendarItem(long index)
        /// DISPID=2 (0x2)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(2)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object ReadCalendarItem([System.Runtime.InteropServices.In()]  int index);

        /// virtual void DeleteCalendarItem(long index)
        /// DISPID=3 (0x3)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(3)]
        void DeleteCalendarItem([System.Runtime.InteropServices.In()]  int index);

        /// virtual long WriteCalendarItem(void* CalendarItem)
        /// DISPID=4 (0x4)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(4)]
        int WriteCalendarItem([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]  object CalendarItem);

        /// virtual BSTR GetLastErrorName()
        /// DISPID=5 (0x5)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(5)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetLastErrorName();

        /// DISPID=6 (0x6)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(6)]
        short GetLastError();

        /// virtual void DisConnect()
        /// DISPID=7 (0x7)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(7)]
        void DisConnect();
    }

    /// <summary>
    /// Dual interface with two methods: Init is vtable slot 7 with DispId 3, and Terminate is slot
    /// 8 with DispId 4, so a DispId is not a slot number.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.GuidAttribute("844427B0-4642-11D1-B1FB-006097838405"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual|System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]  
    public interface ICalendarAdapter {
        /// DISPID=3 (0x3)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(3)]
        void Init();

        /// DISPID=4 (0x4)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(4)]
        void Terminate();
    }

    /// <summary>
    /// IUnknown-only, so its six members occupy slots 3 to 8 in declaration order and no DispIds
    /// apply. Items cross as raw IUnknown pointers, where ICalendarItemServ uses IDispatch.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.GuidAttribute("D7410D27-8532-11D3-893E-009027342A51"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]  
    public interface ICalendarItemServEx {
        /// virtual void* CreateCalendarItem()
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object CreateCalendarItem();

        /// virtual void* ReadCalendarItem(long lIndex)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object ReadCalendarItem([System.Runtime.InteropServices.In()]  int lIndex);

        /// virtual void DeleteCalendarItem(long lIndex)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteCalendarItem([System.Runtime.InteropServices.In()]  int lIndex);

        /// virtual long WriteCalendarItem(void* CalendarItem)
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int WriteCalendarItem([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]  object CalendarItem);

        /// virtual EltenorAdapterError GetLastError()
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        EltenorAdapterError GetLastError();

        /// virtual void DisConnect()
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DisConnect();
    }

    /// <summary>
    /// IUnknown-only counterpart of ICalendarAdapter, with Init in slot 3 and Terminate in slot 4.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.GuidAttribute("D7410D22-8532-11D3-893E-009027342A51"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]  
    public interface ICalendarAdapterEx {
        /// <summary>
        /// Takes no arguments, so the HRESULT is its only result and a failure surfaces as an
        /// exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Init();

        /// <summary>
        /// Slot 4, the last in this interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Terminate();
    }

    /// <summary>
    /// IUnknown-only, with twelve methods in slots 3 to 14. Items are typed CalendarItemAttrEx
    /// rather than object, and the interface adds update, next/previous search, id, count and
    /// StartListeningEvents/StopListeningEvents calls.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.GuidAttribute("04ABAD23-B3C7-11D3-80E3-0004AC9662F1"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]  
    public interface ICalendarItemServ2 {
        /// <summary>
        /// Slot 3, the first after IUnknown.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        CalendarItemAttrEx CreateCalendarItem();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        CalendarItemAttrEx ReadCalendarItem([System.Runtime.InteropServices.In()]  int lIndex);

        /// <summary>
        /// Slot 5. Both the enum and the index go by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteCalendarItem([System.Runtime.InteropServices.In()]  CLDR_DELETING_METHOD bDelete, [System.Runtime.InteropServices.In()]  int lIndex);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int WriteCalendarItem([System.Runtime.InteropServices.In()]  CalendarItemAttrEx CalendarItem);

        /// <summary>
        /// Slot 7, inserted between WriteCalendarItem and NextCalendarItem. This position must hold
        /// for every later slot to line up.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UpdateCalendarItem([System.Runtime.InteropServices.In()]  CalendarItemAttrEx CalendarItem, [System.Runtime.InteropServices.In()]  int index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        CalendarItemAttrEx NextCalendarItem([System.Runtime.InteropServices.In()]  int lStart, [System.Runtime.InteropServices.In()]  CLDR_SEARCH_EXTENSION lSearchExt, [System.Runtime.InteropServices.In()]  System.DateTime dStart);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        CalendarItemAttrEx PrevCalendarItem([System.Runtime.InteropServices.In()]  int lStart, [System.Runtime.InteropServices.In()]  CLDR_SEARCH_EXTENSION lSearchExt, [System.Runtime.InteropServices.In()]  System.DateTime dStart);

        /// <summary>
        /// Slot 10. The return is a VARIANT converted to a managed object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        object GetUsedIds();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short GetNumberOfNotes([System.Runtime.InteropServices.In()]  System.DateTime dDay);

        /// <summary>
        /// Slot 12. It shares its signature with ICalendarItemServEx.GetLastError but is a
        /// different vtable entry.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        EltenorAdapterError GetLastError();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StopListeningEvents();

        /// <summary>
        /// Slot 14, the last one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StartListeningEvents();
    }

    /// <summary>
    /// Hidden dual interface. The hidden flag only keeps it out of type-library browsers and does
    /// not change calls. On the IDispatch side, each property's getter and setter share one DispId
    /// and are told apart by the property-get and property-put invoke flags; on the vtable they are
    /// separate slots, 7 to 10.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.GuidAttribute("5B3DB744-4A52-11D1-8884-00A0245FFF42"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden|System.Runtime.InteropServices.TypeLibTypeFlags.FDual|System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]  
    public interface ICallTo {
        /// virtual _DateTime get_alarmTime()
        /// DISPID=3 (0x3)
        [System.Runtime.InteropServices.DispId(3)]
        System.DateTime alarmTime {
            // Vtable slot 7, and DispId 3 when invoked as a property get.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]            get;
            // Slot 8, the same DispId 3 invoked as a property put.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(3)]            [param: System.Runtime.InteropServices.In()]             set;
        }

        /// virtual BSTR get_name()
        /// DISPID=4 (0x4)
        [System.Runtime.InteropServices.DispId(4)]
        string name {
            // Slot 9. The BSTR is copied into a managed string.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // Slot 10. The string is copied into a new BSTR for the call.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(4)]            [param: System.Runtime.InteropServices.In()]            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
set;
        }

    }

    /// <summary>
    /// Hidden dual interface whose alarmTime has DispId 2. Its accessors take vtable slots 7 and 8,
    /// so the same property name sits at different slots than in IBirthdayEx (3 and 4) or
    /// IBirthday2 (5 and 6).
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.GuidAttribute("5B3DB746-4A52-11D1-8884-00A0245FFF42"), System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual), System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden|System.Runtime.InteropServices.TypeLibTypeFlags.FDual|System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]  
    public interface IBirthday {
        /// virtual _DateTime get_alarmTime()
        /// DISPID=2 (0x2)
        [System.Runtime.InteropServices.DispId(2)]
        System.DateTime alarmTime {
            // Slot 7, invoked late-bound as a property get on DispId 2.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]            get;
            // Slot 8, a property put on DispId 2, and the value crosses as a DATE.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]            [param: System.Runtime.InteropServices.In()]             set;
        }

    }
    #pragma warning restore 108
    #pragma warning restore 3
}

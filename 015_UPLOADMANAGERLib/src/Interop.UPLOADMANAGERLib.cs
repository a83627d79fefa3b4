/*
 * Managed bindings for a COM upload-manager type library. Two creatable collection classes hand
 * out job objects through CreateJob, Item and enumeration. Each job has calls that take or return
 * its data as a file name or an IUnknown stream, and jobs report status and progress through the
 * DMPCUploadEvents dispatch interface. Apart from the sink helper's C# methods, every member here
 * is an interface declaration, an extern member, a delegate or an enum, so the GUIDs, DispIds and
 * marshaling attributes form the whole contract with the registered component and must match it
 * exactly.
 */
namespace UPLOADMANAGERLib
{
    /// <summary>
    /// Event sink that receives DMPCUploadEvents callbacks from the upload service and forwards
    /// each one to the matching delegate field. With ClassInterfaceType.None no class
    /// interface is generated and callers see only the event interface.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class DMPCUploadEvents_SinkHelper
        : UPLOADMANAGERLib.DMPCUploadEvents
    {
        /// <summary>
        /// onProgressChange calls this with the job and both sizes exactly as received. While it is
        /// null, progress callbacks are accepted and dropped.
        /// </summary>
        public UPLOADMANAGERLib.DMPCUploadEvents_onProgressChangeEventHandler m_onProgressChangeDelegate;

        /// <summary>
        /// onStatusChange calls this with the job and status unchanged. While it is null, status
        /// callbacks are dropped.
        /// </summary>
        public UPLOADMANAGERLib.DMPCUploadEvents_onStatusChangeEventHandler m_onStatusChangeDelegate;

        public int m_dwCookie;

        /// <summary>
        /// The component binds this to DMPCUploadEvents.onProgressChange by DispId, not by
        /// declaration order or parameter names, because the interface is dispatch-only. The null
        /// check keeps a sink with no subscriber from throwing. An exception here would reach the
        /// calling component as a failed HRESULT.
        /// </summary>
        public void onProgressChange(UPLOADMANAGERLib.MPCUploadJob job, int currentSize, int totalSize)
        {
            if ((this.m_onProgressChangeDelegate != null))
            {
                // Both sizes are plain 32-bit ints with no range check here. A handler computing a
                // percentage should widen first, as currentSize * 100L / totalSize, so that 512 of
                // 2048 gives 25. It must also test totalSize for zero before dividing.
                this.m_onProgressChangeDelegate(job, currentSize, totalSize);
            }
        }

        /// <summary>
        /// status is passed through without validation. Since any int converts to tagUL_STATUS
        /// without error, the value may fall outside the declared members.
        /// </summary>
        public void onStatusChange(UPLOADMANAGERLib.MPCUploadJob job, UPLOADMANAGERLib.tagUL_STATUS status)
        {
            if ((this.m_onStatusChangeDelegate != null))
            {
                this.m_onStatusChangeDelegate(job, status);
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can create a sink. The assignments equal the
        /// field defaults, so a new sink starts with no handlers and a zero m_dwCookie.
        /// </summary>
        internal DMPCUploadEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_onProgressChangeDelegate = null;
            this.m_onStatusChangeDelegate = null;
        }
    }

    /// <summary>
    /// InterfaceType 2 is ComInterfaceType.InterfaceIsIDispatch. The component therefore calls
    /// these methods through IDispatch::Invoke by DispId, and changing either DispId stops that
    /// event from reaching the managed method.
    /// </summary>
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute((short)(2))]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Int16)(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable))]
    [global::System.Runtime.InteropServices.GuidAttribute("8E82AD12-D1A3-11D2-9374-00C04F72DAF7")]
    [global::System.Runtime.InteropServices.ComImport()]
    public interface DMPCUploadEvents
    {
        /// <summary>
        /// The job is marshaled as an interface pointer, so handlers receive the same MPCUploadJob
        /// type that CreateJob and Item return.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283776)]
        void onStatusChange([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.Interface))] UPLOADMANAGERLib.MPCUploadJob mpcujJob, [global::System.Runtime.InteropServices.InAttribute()] UPLOADMANAGERLib.tagUL_STATUS usStatus);

        /// <summary>
        /// Sizes are 32-bit, so this callback cannot carry a size above int.MaxValue.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283777)]
        void onProgressChange([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.Interface))] UPLOADMANAGERLib.MPCUploadJob mpcujJob, [global::System.Runtime.InteropServices.InAttribute()] int lCurrentSize, [global::System.Runtime.InteropServices.InAttribute()] int lTotalSize);
    }

    /// <summary>
    /// ComVisible(false) keeps the delegate out of the COM view, leaving it for managed subscribers
    /// only. Its parameters mirror DMPCUploadEvents.onProgressChange, so the sink passes arguments
    /// straight through.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DMPCUploadEvents_onProgressChangeEventHandler([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.Interface))] UPLOADMANAGERLib.MPCUploadJob mpcujJob, [global::System.Runtime.InteropServices.InAttribute()] int lCurrentSize, [global::System.Runtime.InteropServices.InAttribute()] int lTotalSize);

    /// <summary>
    /// This mirrors DMPCUploadEvents.onStatusChange parameter for parameter, which lets the sink
    /// forward the job and status unchanged.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DMPCUploadEvents_onStatusChangeEventHandler([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.Interface))] UPLOADMANAGERLib.MPCUploadJob mpcujJob, [global::System.Runtime.InteropServices.InAttribute()] UPLOADMANAGERLib.tagUL_STATUS usStatus);

    /// <summary>
    /// FDual lets clients bind either early through the vtable or late through IDispatch.
    /// DefaultMember names Item, which DispId 0 also marks as the default member for late-bound
    /// callers.
    /// </summary>
    [global::System.Reflection.DefaultMemberAttribute("Item")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Int16)((global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | global::System.Runtime.InteropServices.TypeLibTypeFlags.FDual)))]
    [global::System.Runtime.InteropServices.GuidAttribute("8E82AD13-D1A3-11D2-9374-00C04F72DAF7")]
    [global::System.Runtime.InteropServices.ComImport()]
    public interface IMPCUpload
        : System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM enumeration member. The custom marshaler wraps the
        /// enumerator the component returns as a managed IEnumerator, which is what makes foreach
        /// work over the collection. The new modifier replaces IEnumerable.GetEnumerator so that
        /// this marshaling is the one used.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler), MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// The index goes to the component by value. Managed code checks no range, so what an
        /// out-of-range index does is up to the component.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.Interface))]
        UPLOADMANAGERLib.MPCUploadJob Item([global::System.Runtime.InteropServices.InAttribute()] int index);

        /// <summary>
        /// The job comes back as an MPCUploadJob interface pointer, the same type that the event
        /// callbacks carry.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283265)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.Interface))]
        UPLOADMANAGERLib.MPCUploadJob CreateJob();
    }

    /// <summary>
    /// Each member has a fixed DispId that MPCUploadJobClass repeats member for member. Any change
    /// here has to be made identically there so that calls through the class and through the
    /// interface reach the same component method.
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Int16)((global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | global::System.Runtime.InteropServices.TypeLibTypeFlags.FDual)))]
    [global::System.Runtime.InteropServices.GuidAttribute("8E82AD10-D1A3-11D2-9374-00C04F72DAF7")]
    [global::System.Runtime.InteropServices.ComImport()]
    public interface IMPCUploadJob
    {
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283648)]
        void ActivateSync();

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283649)]
        void ActivateAsync();

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283650)]
        void Suspend();

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283651)]
        void Delete();

        /// <summary>
        /// The file name is marshaled as a BSTR. The component interprets the path, not managed
        /// code.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283664)]
        void GetDataFromFile([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.BStr))] string bstrFilename);

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283665)]
        void PutDataIntoFile([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.BStr))] string bstrFilename);

        /// <summary>
        /// Marshaled as IUnknown, so the compiler accepts any object. Managed code does not check
        /// which COM interfaces the object supports.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283666)]
        void GetDataFromStream([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.IUnknown))] object stream);

        /// <summary>
        /// The result is a bare IUnknown wrapper. Casting it to a specific COM interface performs a
        /// QueryInterface, which throws InvalidCastException if the object lacks that interface.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283667)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.IUnknown))]
        object PutDataIntoStream();

        /// <summary>
        /// This returns the same IUnknown shape as PutDataIntoStream, so the same cast rule applies
        /// to the result.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283668)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.IUnknown))]
        object GetResponseAsStream();
    }

    /// <summary>
    /// As a ComImport class, constructing it with new creates the component registered under this
    /// Guid, and each extern member forwards to that instance. FCanCreate records that the type
    /// library permits this creation.
    /// </summary>
    [global::System.Reflection.DefaultMemberAttribute("Item")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Int16)(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate))]
    [global::System.Runtime.InteropServices.GuidAttribute("8E82AD02-D1A3-11D2-9374-00C04F72DAF7")]
    [global::System.Runtime.InteropServices.ComImport()]
    public class MPCUploadClass
        : UPLOADMANAGERLib.IMPCUpload, UPLOADMANAGERLib.MPCUpload, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId 0 makes Item the default member for late-bound callers, matching the
        /// DefaultMember attribute above.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.Interface))]
        public virtual extern UPLOADMANAGERLib.MPCUploadJob Item([global::System.Runtime.InteropServices.InAttribute()] int index);

        /// <summary>
        /// This uses the same -4 DispId and enumerator marshaler as IMPCUpload.GetEnumerator, so
        /// foreach over the class behaves as foreach over the interface.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler), MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283265)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.Interface))]
        public virtual extern UPLOADMANAGERLib.MPCUploadJob CreateJob();
    }

    /// <summary>
    /// ComSourceInterfaces takes a null-separated list of event interface names ending in a double
    /// null. Here it names only DMPCUploadEvents as the source of this class's events. Unlike the
    /// two collection classes, this class carries no FCanCreate flag, and the shown code obtains
    /// jobs through CreateJob, Item and event arguments.
    /// </summary>
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute("UPLOADMANAGERLib.DMPCUploadEvents\0\0")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.GuidAttribute("8E82AD04-D1A3-11D2-9374-00C04F72DAF7")]
    [global::System.Runtime.InteropServices.ComImport()]
    public class MPCUploadJobClass
        : UPLOADMANAGERLib.IMPCUploadJob, UPLOADMANAGERLib.MPCUploadJob, UPLOADMANAGERLib.DMPCUploadEvents_Event
    {
        /// <summary>
        /// The DispIds from here through GetResponseAsStream repeat IMPCUploadJob's one for one,
        /// with the same marshaling on each parameter and return value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283648)]
        public virtual extern void ActivateSync();

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283649)]
        public virtual extern void ActivateAsync();

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283650)]
        public virtual extern void Suspend();

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283651)]
        public virtual extern void Delete();

        /// <summary>
        /// This uses the same BSTR marshaling as the interface member, so the component again
        /// interprets the path.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283664)]
        public virtual extern void GetDataFromFile([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.BStr))] string bstrFilename);

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283665)]
        public virtual extern void PutDataIntoFile([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.BStr))] string bstrFilename);

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283666)]
        public virtual extern void GetDataFromStream([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.IUnknown))] object stream);

        /// <summary>
        /// This returns a bare IUnknown wrapper, just as through IMPCUploadJob, so the same cast
        /// rule applies.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283667)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.IUnknown))]
        public virtual extern object PutDataIntoStream();

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283668)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.IUnknown))]
        public virtual extern object GetResponseAsStream();
        /// <summary>
        /// Handlers attached here use the same delegate types as the sink helper's fields, so one
        /// handler method fits either path.
        /// </summary>
        public virtual extern event DMPCUploadEvents_onStatusChangeEventHandler onStatusChange;
        public virtual extern event DMPCUploadEvents_onProgressChangeEventHandler onProgressChange;
    }

    /// <summary>
    /// This has the same shape as MPCUploadClass, including FCanCreate, DispId 0 for Item and -4
    /// for GetEnumerator, but a different Guid. new therefore creates a separate registered
    /// component that also returns MPCUploadJob objects.
    /// </summary>
    [global::System.Reflection.DefaultMemberAttribute("Item")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((global::System.Int16)(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate))]
    [global::System.Runtime.InteropServices.GuidAttribute("8E82AD05-D1A3-11D2-9374-00C04F72DAF7")]
    [global::System.Runtime.InteropServices.ComImport()]
    public class MPCUploadRealClass
        : UPLOADMANAGERLib.IMPCUpload, UPLOADMANAGERLib.MPCUploadReal, System.Collections.IEnumerable
    {
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.Interface))]
        public virtual extern UPLOADMANAGERLib.MPCUploadJob Item([global::System.Runtime.InteropServices.InAttribute()] int index);

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.CustomMarshaler), MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(134283265)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute((global::System.Runtime.InteropServices.UnmanagedType.Interface))]
        public virtual extern UPLOADMANAGERLib.MPCUploadJob CreateJob();
    }

    /// <summary>
    /// The explicit values fix the numbers that cross the COM boundary. Reordering the members
    /// while keeping these numbers is harmless, but renumbering them changes their meaning to the
    /// component.
    /// </summary>
    public enum tagUL_HISTORY
    {
        UL_HISTORY_NONE = 0,

        UL_HISTORY_LOG = 1,

        UL_HISTORY_LOG_AND_DATA = 2,
    }

    /// <summary>
    /// As with tagUL_HISTORY, the numbers are the contract. UL_BACKGROUND is 0, so it is also the
    /// value of a default-initialized tagUL_MODE.
    /// </summary>
    public enum tagUL_MODE
    {
        UL_BACKGROUND = 0,

        UL_FOREGROUND = 1,
    }

    /// <summary>
    /// onStatusChange delivers these values. Casting an int to this enum never fails, so a switch
    /// over it should have a default case for numbers outside 0 through 7. A default-initialized
    /// tagUL_STATUS is UL_NOTACTIVE.
    /// </summary>
    public enum tagUL_STATUS
    {
        UL_NOTACTIVE = 0,

        UL_ACTIVE = 1,

        UL_SUSPENDED = 2,

        UL_TRANSMITTING = 3,

        UL_ABORTED = 4,

        UL_FAILED = 5,

        UL_COMPLETED = 6,

        UL_DELETED = 7,
    }
}

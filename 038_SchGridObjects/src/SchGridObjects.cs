/*
 * Declares the managed side of a COM grid component: an interface and a creatable class whose two
 * methods are forwarded to the COM object, plus helper types for its connection-point events. The
 * event provider treats a runtime callable wrapper as a connection point container. Its Init step
 * must run after the constructor, because it looks up the connection point on that container and
 * creates the list of sink helpers. Dispose calls Finalize directly and then suppresses
 * finalization, so the garbage collector does not run that cleanup a second time.
 */
namespace SchGridObjects
{
    /// <summary>
    /// With ClassInterfaceType.None, no class interface is generated, so COM clients see only the
    /// interfaces this sink implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class DSchGridEvents_SinkHelper : DSchGridEvents
    {
        /// <summary>
        /// Starts at zero. In the connection-point pattern, the cookie returned when a sink is
        /// attached is what identifies that sink when it is detached later.
        /// </summary>
        public int m_dwCookie;

        internal DSchGridEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }
    internal sealed partial class DSchGridEvents_EventProvider : DSchGridEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Set only by the constructor; Init depends on it being non-null.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Stays null until Init runs, and then starts out empty.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            // The Guid byte-array constructor requires exactly 16 bytes and throws
            // ArgumentException for any other length.
            System.Guid tempguid = new System.Guid(new byte[] {
                                                                  (byte) 0x76,
                                                                  (byte) 0x86,
                                                                  (byte) 0xA8,
                                                                  (byte) 0x91,
                                                                  (byte) 0xC8,
                                                                  (byte) 0x8B,
                                                                  (byte) 0xCE,
                                                                  (byte) 0x11,
                                                                  (byte) 0x9B,
                                                                  (byte) 0xFD,
                                                                  (byte) 0x00,
                                                                  (byte) 0xAA,
                                                                  (byte) 0x00,
                                                                  (byte) 0x62,
                                                                  (byte) 0xBE,
                                                                  (byte) 0xBF});
            // The found connection point comes back through the out variable and is then stored,
            // so later event wiring can use it.
            m_ConnectionPointContainer.FindConnectionPoint(ref tempguid, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public DSchGridEvents_EventProvider(System.Object rcw)
        {
            // A plain cast, so an object that does not implement the container interface throws
            // InvalidCastException here. A null passes the cast and only fails later, when Init
            // uses it.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)
                                             rcw;
        }

        public void Dispose()
        {
            // Running Finalize here and then suppressing it gives explicit disposal and garbage
            // collection one shared cleanup path that runs once.
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    /// <summary>
    /// Marks the interface as dual and dispatchable, so it can be called through a vtable or by
    /// dispatch ID. It is also flagged hidden.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("91A88675-8BC8-11CE-9BFD-00AA0062BEBF"),
     System.Runtime.InteropServices.ComImport,
     System.Runtime.InteropServices.TypeLibTypeAttribute((short)(
                                                              System.Runtime.InteropServices.TypeLibTypeFlags.FDual |
                                                              System.Runtime.InteropServices.TypeLibTypeFlags.FHidden |
                                                              System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable))]
    public interface ISchGrid
    {
        /// <summary>
        /// InternalCall means the runtime supplies the body; the dispatch ID 0x65 is 101 in
        /// decimal.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(0x65)]
        void GetPSchGrid(out int pSchGrid);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(0x66)]
        void GetGridFrameWnd(out int pGridFrameWnd);
    }
    /// <summary>
    /// ComImport makes instances of this class COM objects. ComSourceInterfaces names the interface
    /// whose events it raises, which is what the event interface on this class connects to.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E9B0E6D9-811C-11D0-AD51-00A0C90F5739"),
     System.Runtime.InteropServices.ClassInterfaceAttribute(
         System.Runtime.InteropServices.ClassInterfaceType.None),
     System.Runtime.InteropServices.TypeLibTypeAttribute(
         System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate),
                       System.Runtime.InteropServices.
                           ComSourceInterfacesAttribute(typeof (DSchGridEvents)),
     System.Runtime.InteropServices.ComImport]
    public class SchGridClass : ISchGrid, SchGrid, DSchGridEvents_Event
    {
        /// <summary>
        /// The extern methods have no managed body. Each call is forwarded to the underlying COM
        /// object under the same dispatch IDs as the interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(0x65)]
        public virtual extern void GetPSchGrid(out int pSchGrid);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(0x66)]
        public virtual extern void GetGridFrameWnd(out int pGridFrameWnd);
    }
}

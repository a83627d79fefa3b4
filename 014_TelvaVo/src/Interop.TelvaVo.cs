/*
 * Declares managed bindings for a COM report manager. IQuickReportMgr lists five methods that are
 * called through dispatch IDs, and QuickReportMgrClass is a creatable COM class whose extern
 * methods the runtime forwards to the native object. The event provider wraps the object's
 * connection point container. Its Init looks up a connection point by a fixed interface ID and
 * creates the sink list; until Init runs, both of those fields stay null.
 */
namespace TelvaVo
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable 67

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IQuickReportMgrEvents_SinkHelper : _IQuickReportMgrEvents
    {
        /// <summary>
        /// Public cookie field; the constructor sets it to zero and nothing shown here changes it.
        /// </summary>
        public int m_dwCookie;

        internal _IQuickReportMgrEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }

    internal sealed partial class _IQuickReportMgrEvents_EventProvider : _IQuickReportMgrEvents_Event, System.IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;

        private ArrayList m_aEventSinkHelpers;

        private UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            System.Guid g = new System.Guid(new byte[] {252, 168, 164, 247, 166, 58, 97, 69, 134, 189, 56, 104, 132, 154, 167, 65});
            // The GUID is passed by ref because the COM signature takes it by reference; pCP
            // receives the matching connection point.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public _IQuickReportMgrEvents_EventProvider(object obj)
        {
            // The cast throws InvalidCastException if obj does not implement
            // UCOMIConnectionPointContainer.
            this.m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(obj));
        }

        public void Dispose()
        {
            // The Finalize method is found and invoked through reflection, then SuppressFinalize
            // keeps the garbage collector from running it a second time.
            this.GetType().GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }

    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("24532597-BEEE-48C0-B38D-0267462FE6C0")]
    [ComImport()]
    public interface IQuickReportMgr
    {

        /// <summary>
        /// These dispatch IDs select the method in IDispatch calls, so each must match the native
        /// object's numbering.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CountTemplates();

        /// <summary>
        /// The returned BSTR is marshalled into a managed string.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        string GetTemplate([In()] int nTemplateIndex);

        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddImage([MarshalAs(UnmanagedType.BStr)] [In()] string bsImagePath);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ClearImages();

        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CreateReport([MarshalAs(UnmanagedType.BStr)] [In()] string bsTemplate);
    }

    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("85BD7775-686E-4D74-AA1C-DE8BA65FBE2E")]
    [ComSourceInterfaces("TelvaVo._IQuickReportMgrEvents\0\0")]
    [ComImport()]
    public class QuickReportMgrClass : IQuickReportMgr, QuickReportMgr, _IQuickReportMgrEvents_Event
    {

        /// <summary>
        /// Extern with InternalCall, so there is no managed body and the runtime routes the call to
        /// the COM object.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int CountTemplates();

        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string GetTemplate([In()] int nTemplateIndex);

        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddImage([MarshalAs(UnmanagedType.BStr)] [In()] string bsImagePath);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ClearImages();

        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CreateReport([MarshalAs(UnmanagedType.BStr)] [In()] string bsTemplate);
    }
}

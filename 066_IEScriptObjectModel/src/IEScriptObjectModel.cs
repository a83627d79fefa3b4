/*
 * Declares a COM-imported window class whose methods have no managed body: each extern
 * InternalCall member is forwarded by the runtime to the underlying COM object, matched by its
 * DispId. ClassInterfaceType.None means no class interface is generated, so callers reach the
 * object through the implemented window interfaces. ComSourceInterfaces links IOmWindowEvents as
 * the event source, which the IOmWindowEvents_Event interface exposes as .NET events. Timer,
 * dialog, navigation and document calls all go straight to the COM side. open and get_document
 * return further COM wrappers.
 */
namespace IEScriptObjectModel {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    [ComImportAttribute()]
    [GuidAttribute("D48A6EC6-6A4A-11CF-94A7-444553540000")]
    [ComSourceInterfacesAttribute("IEScriptObjectModel.IOmWindowEvents\0\0")]
    [TypeLibTypeAttribute(((short)(2)))]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public partial class IOmWindow_classClass : IOmWindow, IOmWindow_class, IOmWindowEvents_Event {

        /// <summary>
        /// Returns an int timer ID, and clearTimeout takes that same value to cancel the timer. The
        /// optional language VARIANT can be skipped by passing Type.Missing by ref.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743821)]
        public virtual extern int setTimeout([In, MarshalAs(UnmanagedType.BStr)] string expression, [In] int msec, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object language);

        /// <summary>
        /// Takes the int ID produced by setTimeout.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743822)]
        public virtual extern void clearTimeout([In] int timerID);

        /// <summary>
        /// The message is marshaled as a VARIANT, so any boxed value can be passed, or Type.Missing
        /// to leave it out.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743823)]
        public virtual extern void alert([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object msg);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743824)]
        public virtual extern void close([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object dummy1, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object dummy2);

        /// <summary>
        /// Returns the result as a VARIANT, so callers receive a boxed object rather than a bool.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743825)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object confirm([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object msg);

        /// <summary>
        /// Both arguments are optional VARIANTs, and the answer comes back as a BSTR marshaled to a
        /// managed string.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743826)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string prompt([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object msg, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object initialTxt);

        /// <summary>
        /// All five arguments are optional VARIANTs passed by ref. The new window comes back as an
        /// IOmWindow_class interface wrapper.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743827)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IOmWindow_class open([In, Optional, MarshalAs(UnmanagedType.Struct)] ref object url, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object windowName, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object windowFeatures, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object width, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object height);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743828)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IOmDocument_class get_document();

        /// <summary>
        /// TypeLibFunc flag 64 is FHidden, which hides the method from type-library browsers. It
        /// can still be called through this class.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743829)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void fireOnParseComplete();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743830)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void fireOnLoad();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743831)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void fireOnUnload();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743832)]
        public virtual extern void navigate([In, MarshalAs(UnmanagedType.BStr)] string url);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743833)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void GetLoadComplete();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743834)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern int GetPageHandle();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743835)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void postNavigateMessage();

        /// <summary>
        /// Shares its DispId with set_opener, so the two form the get and put halves of one COM
        /// property.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743836)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_opener();

        /// <summary>
        /// The new value is passed by ref as a VARIANT.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743836)]
        public virtual extern void set_opener([In, MarshalAs(UnmanagedType.Struct)] ref object retval);

        /// <summary>
        /// Hands back a raw IUnknown as object, and the caller must cast it to the interface it
        /// needs.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743838)]
        [TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void GetStream([MarshalAs(UnmanagedType.IUnknown)] out object ppstream);
    }
}

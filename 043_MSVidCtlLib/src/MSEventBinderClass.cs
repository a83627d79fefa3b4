/*
 * Declares a creatable COM class that binds handlers to events on another object and unbinds them
 * later. Constructing it with new creates the native object from the class's Guid, and each extern
 * method is forwarded to that object.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [ClassInterface(((short)(0)))]
    [Guid("577FAA18-4518-445E-8F70-1473F8CF4BA4")]
    [TypeLibType(((short)(2)))]
    public class MSEventBinderClass : IMSEventBinder, MSEventBinder
    {
        
        /// <summary>
        /// The event source goes across as IDispatch, and the event and handler names as BSTRs. The
        /// result is an int while Unbind takes a uint, so passing one to the other needs an
        /// explicit cast.
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Bind(
                            [In()] [MarshalAs(UnmanagedType.IDispatch)] object pEventObject,
                            [In()] [MarshalAs(UnmanagedType.BStr)] string EventName,
                            [In()] [MarshalAs(UnmanagedType.BStr)] string EventHandler);
        
        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Unbind(
                            [In()] uint CancelCookie);
    }
}

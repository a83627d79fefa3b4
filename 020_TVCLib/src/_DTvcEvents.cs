/*
 * Declares a COM dispatch event interface with one parameterless ServiceRequest notification, and
 * a delegate type whose signature matches it for handlers.
 */
namespace TVCLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    [TypeLibType(((short)4096))]
    [Guid("DFEB0DA5-D648-11D4-9C5F-EA48B7E9393D")]
    [InterfaceType(((short)2))]
    [ComImport()]
    public interface _DTvcEvents
    {
        
        [DispId(1)]
        [PreserveSig()]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ServiceRequest();
    }
    
    [ComVisible(false)]
    public delegate void _DTvcEvents_ServiceRequestEventHandler();
}

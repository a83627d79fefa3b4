/*
 * Declares a creatable COM class whose single method, Publish, passes an unsigned action code
 * through the runtime to the COM object's dispatch member 4.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("435899C9-44AB-11D1-AF00-080036234103"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class DSPrintQueueClass : IDSPrintQueue, DSPrintQueue
    {
        // Methods
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Publish(uint dwAction);
    }
}

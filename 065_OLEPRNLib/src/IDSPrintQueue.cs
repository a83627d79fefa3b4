/*
 * Defines the dual interface behind DSPrintQueueClass, exposing only Publish, which takes an
 * unsigned action code.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("435899C8-44AB-11D1-AF00-080036234103"), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual)]
    public interface IDSPrintQueue
    {
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Publish(uint dwAction);
    }
}

/*
 * Declares a dispatch event interface with three parameterless callbacks, DialogClosed, Previous
 * and Next, each selected by its DispId.
 */
namespace LDVPCTLSLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// It lacks the FHidden flag that the other interfaces here carry, so type-library browsers
    /// show it.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("FC894627-B91D-11D1-8254-00A0C95C0756"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DLDVPVirusDetailsEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1), PreserveSig]
        void DialogClosed();
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(2)]
        void Previous();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3), PreserveSig]
        void Next();
    }
}

/*
 * Callback interface that a section's native object calls to report formatting, passing formatting
 * info as IDispatch.
 */
namespace CRAXDRT
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType((short) 0x1010), Guid("AF37684B-6120-4E28-96DD-63FD2DC27B7A"), InterfaceType((short) 2)]
    public interface ISectionEvent
    {
        /// <summary>
        /// PreserveSig stops the native return code from being turned into an exception.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall), PreserveSig]
        void format([MarshalAs(UnmanagedType.IDispatch)] object pFormattingInfo);
    }
}

/*
 * Dual COM interface for DVD navigation: a per-item availability check plus four parameterless
 * commands, all dispatched by the runtime through COM with no managed body.
 */
namespace WMPCore
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), Guid("8da61686-4668-4a5c-ae5d-803193293dbe"), ComImport]
    public interface IWMPDVD
    {
        /// <summary>
        /// IndexerName exposes this string-keyed indexer under the name isAvailable. Its dispatch
        /// id is repeated on the getter so late-bound calls reach the same member, and there is no
        /// setter.
        /// </summary>
        [IndexerName("isAvailable"), DispId(0x3e9)]
        bool this[[In, MarshalAs(UnmanagedType.BStr)] string bstrItem] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3e9)] get; }
        [DispId(0x3eb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void topMenu();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3ec)]
        void titleMenu();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3ed)]
        void back();
        [DispId(0x3ee), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void resume();
    }
}

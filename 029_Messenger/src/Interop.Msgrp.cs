/*
 * Declares a one-method COM interface exposing SwitchUser on a COM object cast to it.
 */
namespace Messenger
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("97C3808A-ECA1-4CA6-8D09-122A3CC54B3B"), TypeLibType((short) 0x40), ComImport]
    public interface IMsgrPassportClient
    {
        /// <summary>
        /// Both URLs cross as BSTRs; lState passes as a plain integer.
        /// </summary>
        [DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchUser([In] int lState, [In, MarshalAs(UnmanagedType.BStr)] string bstrSwitchURL, [In, MarshalAs(UnmanagedType.BStr)] string bstrStayURL);
    }
}

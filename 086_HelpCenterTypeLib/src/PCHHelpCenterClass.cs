/*
 * Binds a creatable COM coclass exposing IPCHHelpHost. Its extern DisplayTopicFromURL forwards a
 * BSTR URL and a VARIANT Options value to the COM object.
 */
namespace HelpCenterTypeLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("FC7D9E05-3F9E-11d3-93C0-00C04F72DAF7"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class PCHHelpCenterClass : IPCHHelpHost, PCHHelpCenter
    {
        [DispId(0x60020000)]
        public virtual extern void DisplayTopicFromURL([MarshalAs(UnmanagedType.BStr), In] string URL, [MarshalAs(UnmanagedType.Struct), In] object Options);
    }
}

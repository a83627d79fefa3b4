/*
 * Binds a creatable COM coclass implementing IPCHHelpViewerWrapper, whose extern methods forward
 * each call to the COM object.
 */
namespace HelpCenterTypeLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("FC7D9E06-3F9E-11d3-93C0-00C04F72DAF7")]
    public class PCHHelpViewerWrapperClass : IPCHHelpViewerWrapper, PCHHelpViewerWrapper
    {
        /// <summary>
        /// Late-bound callers reach Navigate and Print by these DispIds, so changing them breaks
        /// IDispatch calls.
        /// </summary>
        [DispId(0x8100410)]
        public virtual extern void Navigate([In, MarshalAs(UnmanagedType.BStr)] string bstrURL);
        [DispId(0x8100411)]
        public virtual extern void Print();
    }
}

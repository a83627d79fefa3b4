/*
 * Handler type matching IReportEvent.FieldMapping. Its two ref parameters let a handler write
 * values back.
 */
namespace CRAXDRT
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void IReportEvent_FieldMappingEventHandler([MarshalAs(UnmanagedType.Struct)] ref object reportFieldArray, [MarshalAs(UnmanagedType.Struct)] object databaseFieldArray, ref bool useDefault);
}

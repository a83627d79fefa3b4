/*
 * Wraps a COM collection of links between a main report and a subreport. foreach walks it, Add
 * creates a link from two fields, and Delete removes one by position. Every member is an extern
 * call into the COM object.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("AF3768FE-6120-4E28-96DD-63FD2DC27B7A"), ComImport, ClassInterface((short) 0)]
    public class SubreportLinksClass : ISubreportLinks, SubreportLinks, IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Both fields are passed as VARIANTs, and the returned SubreportLink is the new link's
        /// interface.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SubreportLink Add([MarshalAs(UnmanagedType.Struct), In] object MainReportField, [MarshalAs(UnmanagedType.Struct), In] object SubreportField);
        /// <summary>
        /// Delete takes an int position, not a name or an object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x179)]
        public virtual extern void Delete([In] int index);
    }
}

/*
 * Wraps a native collection of renderer objects. `GetEnumerator` lets managed code use `foreach`
 * over it.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    [Guid("C5702CCF-9B79-11D3-B654-00C04F79498E"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None), ComImport]
    public class MSVidAudioRendererDevicesClass : IMSVidAudioRendererDevices, MSVidAudioRendererDevices, IEnumerable
    {
        // Methods
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// The renderer is passed as an interface pointer.
        /// </summary>
        [DispId(-553)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] MSVidAudioRenderer pDB);
        /// <summary>
        /// Takes a VARIANT, so any value convertible to one can be passed. How it is matched is
        /// decided natively.
        /// </summary>
        [DispId(-555)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object v);
    }
}

/*
 * Declares the standard COM byte-stream interface, with raw Read and Write over unmanaged buffers.
 */
namespace VALLAVIK;

using System;
using System.Runtime.InteropServices;

[ComImport()]
[Guid("0C733A30-2A1C-11CE-ADE5-00AA0044773D")]
[ComConversionLoss()]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
public interface ISequentialStream
{
    /// <summary>
    /// pv must point to at least cb bytes, and pcbRead may come back below cb at the end of the
    /// stream.
    /// </summary>
    void Read([Out] IntPtr pv, [In] uint cb, out uint pcbRead);
    void Write([In] IntPtr pv, [In] uint cb, out uint pcbWritten);
}

/*
 * Describes a COM compositor that combines several video streams onto one render target.
 * InitCompositionTarget and TermCompositionTarget take the same device and target pair.
 * SetStreamMediaType records a media type for a stream ID, with a texture flag. CompositeImage
 * draws using the target's media type, a start and end time, a background colour, per-stream
 * information and a stream count. The device goes across as a bare IUnknown, so any COM object can
 * be passed.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [InterfaceType(((short)(1)))]
    [Guid("7A4FB5AF-479F-4074-BB40-CE6722E43C82")]
    public interface IVMRImageCompositor
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void InitCompositionTarget(
                            [In()] [MarshalAs(UnmanagedType.IUnknown)] object pD3DDevice,
                            [In()] ref uint pddsRenderTarget);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TermCompositionTarget(
                            [In()] [MarshalAs(UnmanagedType.IUnknown)] object pD3DDevice,
                            [In()] ref uint pddsRenderTarget);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetStreamMediaType(
                            [In()] uint dwStrmID,
                            [In()] ref _AMMediaType pmt,
                            [In()] int fTexture);
        
        /// <summary>
        /// rtStart and rtEnd are 64-bit time values bounding the composited frame. cStreams gives
        /// the stream count alongside the stream information passed by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CompositeImage(
                            [In()] [MarshalAs(UnmanagedType.IUnknown)] object pD3DDevice,
                            [In()] ref uint pddsRenderTarget,
                            [In()] ref _AMMediaType pmtRenderTarget,
                            [In()] long rtStart,
                            [In()] long rtEnd,
                            [In()] uint dwClrBkGnd,
                            [In()] ref _VMRVIDEOSTREAMINFO pVideoStreamInfo,
                            [In()] uint cStreams);
    }
}

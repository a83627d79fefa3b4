/*
 * Describes a COM interface for a mixer's alpha bitmap. One call supplies the bitmap parameters,
 * one changes them, and one reads them back, and all three use the same _VMRALPHABITMAP struct.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("1E673275-0257-40AA-AF20-7C608D4A0428")]
    [InterfaceType(((short)(1)))]
    public interface IVMRMixerBitmap
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetAlphaBitmap(
                            [In()] ref _VMRALPHABITMAP pBmpParms);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void UpdateAlphaBitmapParameters(
                            [In()] ref _VMRALPHABITMAP pBmpParms);
        
        /// <summary>
        /// The struct is out only, so the caller need not initialise it before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetAlphaBitmapParameters(
                            out _VMRALPHABITMAP pBmpParms);
    }
}

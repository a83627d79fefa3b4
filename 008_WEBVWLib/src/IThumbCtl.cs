/*
 * Declares the thumbnail control's dual interface. displayFile sends a file name as a BSTR and
 * returns a boolean, and haveThumbnail returns a boolean state. ThumbCtlClass implements both with
 * extern members of the same DispIds.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    ///Interface IThumbCtl
    ///Guid: E8ACCAE0-23E6-11D1-9E88-00C04FDCAB92
    ///</summary>
    [ComImport(), Guid("E8ACCAE0-23E6-11D1-9E88-00C04FDCAB92"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IThumbCtl {
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        bool displayFile([MarshalAs(UnmanagedType.BStr)] string bsFileName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        bool haveThumbnail();
    }
}

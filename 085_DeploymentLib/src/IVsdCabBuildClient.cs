#pragma warning disable 1591

namespace DeploymentLib
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this GUID lets a COM object be cast to this interface; being dual, it is
    /// reached by vtable slot, where member order sets the slot, or late-bound by DispId.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("9AC88B3A-5A3A-4470-83A6-3EF6ECC4DC6A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IVsdCabBuildClient
    {
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void Build([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] global::DeploymentLib.VsdCabBuildManager CabBuildManager, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object PackageManager);
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void Link([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] global::DeploymentLib.VsdCabBuildManager CabBuildManager, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object PackageManager);
    }
}
#pragma warning restore 1591

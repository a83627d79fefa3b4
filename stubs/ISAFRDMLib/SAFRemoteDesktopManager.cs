// Stands in for the remote desktop manager type of the ISAFRDMLib COM interop library, which
// HelpCenterTypeLib names and no registry serves; its code uses the type only as a return type.
namespace ISAFRDMLib
{
    public interface SAFRemoteDesktopManager
    {
    }
}

// Stands in for the remote desktop session type of the RDSSERVERHOSTLib COM interop library, which
// HelpCenterTypeLib names and no registry serves; its code uses the type only as a return type.
namespace RDSSERVERHOSTLib
{
    public interface SAFRemoteDesktopSession
    {
    }
}

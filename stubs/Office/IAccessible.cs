// Stands in for the IAccessible interface of the Office type library, which no registry serves:
// the Access part's control and form interfaces derive from it and call none of its members.
namespace Office
{
    public interface IAccessible
    {
    }
}

// Stands in for the Office Web Components library (OWC), which no registry serves: only the two
// types that 012_mce's RWClass.RelWiz names, with no members, since none are called.
namespace OWC
{
    public interface SchemaRelationship
    {
    }

    public interface PageRowsource
    {
    }
}

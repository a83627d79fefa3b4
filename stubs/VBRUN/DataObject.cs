// Stands in for the DataObject type of the Visual Basic runtime's VBRUN type library, which ComCtl3's
// OLE drag events pass by reference and no registry serves; the code calls none of its members.
namespace VBRUN
{
    public interface DataObject
    {
    }
}

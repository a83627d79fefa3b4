/*
 * Enum members take implicit values starting at 0, so reordering changes them.
 */
namespace MSVidCtlLib
{
    public enum MSVidCCService
    {
        None,
        Caption1,
        Caption2,
        Text1,
        Text2,
        XDS
    }
}

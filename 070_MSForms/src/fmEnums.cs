namespace MSForms
{
    using System.Runtime.InteropServices;

    [Guid("82074C80-EA51-11CE-8043-00AA006009FA")]
    public enum fmDragState
    {
        fmDragStateEnter,
        fmDragStateLeave,
        fmDragStateOver
    }

    [Guid("10BB4720-F797-11CE-B9EC-00AA006B1A69")]
    public enum fmDropEffect
    {
        fmDropEffectNone,
        fmDropEffectCopy,
        fmDropEffectMove,
        fmDropEffectCopyOrMove
    }

    [Guid("E0ABC3C0-D199-11CE-8CCE-00AA0044BB60")]
    public enum fmScrollAction
    {
        fmScrollActionNoChange,
        fmScrollActionLineUp,
        fmScrollActionLineDown,
        fmScrollActionPageUp,
        fmScrollActionPageDown,
        fmScrollActionBegin,
        fmScrollActionEnd,
        _fmScrollActionAbsoluteChange,
        fmScrollActionPropertyChange,
        fmScrollActionControlRequest,
        fmScrollActionFocusRequest
    }

    [Guid("14C73C30-1612-11CE-9E98-00AA00574A4F")]
    public enum fmZOrder
    {
        fmZOrderFront,
        fmZOrderBack
    }
}

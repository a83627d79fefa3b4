namespace DAExpressLib
{
    using System.Runtime.InteropServices;

    // Each coclass interface carries the Guid of its default interface.
    [ComImport]
    [Guid("4F241DB0-EE9F-11D0-9824-006097C99E51")]
    [CoClass(typeof(MMSeqClass))]
    public interface MMSeq : IMMSeq, IMMSeqEvents_Event
    {
    }

    [ComImport]
    [Guid("D7A7D7C1-D47F-11D0-89D3-00A0C90833E6")]
    [CoClass(typeof(PathControlClass))]
    public interface PathControl : IPathCtl, IPathCtlEvents_Event
    {
    }

    [ComImport]
    [Guid("B0A6BAE0-AAF0-11D0-A152-00A0C908DB96")]
    [CoClass(typeof(SequencerControlClass))]
    public interface SequencerControl : IMMSeqMgr, IMMSeqMgrEvents_Event
    {
    }

    [ComImport]
    [Guid("FD179531-D86E-11D0-89D6-00A0C90833E6")]
    [CoClass(typeof(SpriteControlClass))]
    public interface SpriteControl : ISpriteCtl, ISpriteCtlEvents_Event
    {
    }

    [ComImport]
    [Guid("369303C0-D7AC-11D0-89D5-00A0C90833E6")]
    [CoClass(typeof(StructuredGraphicsControlClass))]
    public interface StructuredGraphicsControl : ISGrfxCtl, ISGrfxCtlEvents_Event
    {
    }

    [ComEventInterface(typeof(IMMSeqEvents), typeof(IMMSeqEvents_EventProvider))]
    [ComVisible(false)]
    public interface IMMSeqEvents_Event
    {
        event IMMSeqEvents_onplayEventHandler onplay;

        event IMMSeqEvents_onstopEventHandler onstop;

        event IMMSeqEvents_onpauseEventHandler onpause;

        event IMMSeqEvents_onseekEventHandler onseek;
    }

    [ComEventInterface(typeof(IMMSeqMgrEvents), typeof(IMMSeqMgrEvents_EventProvider))]
    [ComVisible(false)]
    public interface IMMSeqMgrEvents_Event
    {
        event IMMSeqMgrEvents_oninitEventHandler oninit;

        event IMMSeqMgrEvents_onplayEventHandler onplay;

        event IMMSeqMgrEvents_onstopEventHandler onstop;

        event IMMSeqMgrEvents_onpauseEventHandler onpause;

        event IMMSeqMgrEvents_onseekEventHandler onseek;
    }

    [ComEventInterface(typeof(IPathCtlEvents), typeof(IPathCtlEvents_EventProvider))]
    [ComVisible(false)]
    public interface IPathCtlEvents_Event
    {
        event IPathCtlEvents_onstopEventHandler onstop;

        event IPathCtlEvents_onplayEventHandler onplay;

        event IPathCtlEvents_onpauseEventHandler onpause;

        event IPathCtlEvents_onseekEventHandler onseek;

        event IPathCtlEvents_onplaymarkerEventHandler onplaymarker;

        event IPathCtlEvents_onmarkerEventHandler onmarker;
    }

    [ComEventInterface(typeof(ISGrfxCtlEvents), typeof(ISGrfxCtlEvents_EventProvider))]
    [ComVisible(false)]
    public interface ISGrfxCtlEvents_Event
    {
        event ISGrfxCtlEvents_onmousemoveEventHandler onmousemove;

        event ISGrfxCtlEvents_onmouseoverEventHandler onmouseover;

        event ISGrfxCtlEvents_onmouseoutEventHandler onmouseout;

        event ISGrfxCtlEvents_onmousedownEventHandler onmousedown;

        event ISGrfxCtlEvents_onmouseupEventHandler onmouseup;

        event ISGrfxCtlEvents_ondblclickEventHandler ondblclick;

        event ISGrfxCtlEvents_onclickEventHandler onclick;
    }

    [ComEventInterface(typeof(ISpriteCtlEvents), typeof(ISpriteCtlEvents_EventProvider))]
    [ComVisible(false)]
    public interface ISpriteCtlEvents_Event
    {
        event ISpriteCtlEvents_onplaymarkerEventHandler onplaymarker;

        event ISpriteCtlEvents_onmarkerEventHandler onmarker;

        event ISpriteCtlEvents_onmousemoveEventHandler onmousemove;

        event ISpriteCtlEvents_onmouseoverEventHandler onmouseover;

        event ISpriteCtlEvents_onmouseoutEventHandler onmouseout;

        event ISpriteCtlEvents_onmousedownEventHandler onmousedown;

        event ISpriteCtlEvents_onmouseupEventHandler onmouseup;

        event ISpriteCtlEvents_ondblclickEventHandler ondblclick;

        event ISpriteCtlEvents_onclickEventHandler onclick;

        event ISpriteCtlEvents_onmedialoadedEventHandler onmedialoaded;

        event ISpriteCtlEvents_onseekEventHandler onseek;

        event ISpriteCtlEvents_onframeseekEventHandler onframeseek;

        event ISpriteCtlEvents_onstopEventHandler onstop;

        event ISpriteCtlEvents_onpauseEventHandler onpause;

        event ISpriteCtlEvents_onplayEventHandler onplay;
    }

    public partial class MMSeqClass
    {

        public virtual extern event IMMSeqEvents_onplayEventHandler onplay;

        public virtual extern event IMMSeqEvents_onstopEventHandler onstop;

        public virtual extern event IMMSeqEvents_onpauseEventHandler onpause;

        public virtual extern event IMMSeqEvents_onseekEventHandler onseek;
    }

    public partial class PathControlClass
    {

        public virtual extern event IPathCtlEvents_onstopEventHandler onstop;

        public virtual extern event IPathCtlEvents_onplayEventHandler onplay;

        public virtual extern event IPathCtlEvents_onpauseEventHandler onpause;

        public virtual extern event IPathCtlEvents_onseekEventHandler onseek;

        public virtual extern event IPathCtlEvents_onplaymarkerEventHandler onplaymarker;

        public virtual extern event IPathCtlEvents_onmarkerEventHandler onmarker;
    }

    public partial class SequencerControlClass
    {

        public virtual extern event IMMSeqMgrEvents_oninitEventHandler oninit;

        public virtual extern event IMMSeqMgrEvents_onplayEventHandler onplay;

        public virtual extern event IMMSeqMgrEvents_onstopEventHandler onstop;

        public virtual extern event IMMSeqMgrEvents_onpauseEventHandler onpause;

        public virtual extern event IMMSeqMgrEvents_onseekEventHandler onseek;
    }

    public partial class SpriteControlClass
    {

        public virtual extern event ISpriteCtlEvents_onplaymarkerEventHandler onplaymarker;

        public virtual extern event ISpriteCtlEvents_onmarkerEventHandler onmarker;

        public virtual extern event ISpriteCtlEvents_onmousemoveEventHandler onmousemove;

        public virtual extern event ISpriteCtlEvents_onmouseoverEventHandler onmouseover;

        public virtual extern event ISpriteCtlEvents_onmouseoutEventHandler onmouseout;

        public virtual extern event ISpriteCtlEvents_onmousedownEventHandler onmousedown;

        public virtual extern event ISpriteCtlEvents_onmouseupEventHandler onmouseup;

        public virtual extern event ISpriteCtlEvents_ondblclickEventHandler ondblclick;

        public virtual extern event ISpriteCtlEvents_onclickEventHandler onclick;

        public virtual extern event ISpriteCtlEvents_onmedialoadedEventHandler onmedialoaded;

        public virtual extern event ISpriteCtlEvents_onseekEventHandler onseek;

        public virtual extern event ISpriteCtlEvents_onframeseekEventHandler onframeseek;

        public virtual extern event ISpriteCtlEvents_onstopEventHandler onstop;

        public virtual extern event ISpriteCtlEvents_onpauseEventHandler onpause;

        public virtual extern event ISpriteCtlEvents_onplayEventHandler onplay;
    }

    public partial class StructuredGraphicsControlClass
    {

        public virtual extern event ISGrfxCtlEvents_onmousemoveEventHandler onmousemove;

        public virtual extern event ISGrfxCtlEvents_onmouseoverEventHandler onmouseover;

        public virtual extern event ISGrfxCtlEvents_onmouseoutEventHandler onmouseout;

        public virtual extern event ISGrfxCtlEvents_onmousedownEventHandler onmousedown;

        public virtual extern event ISGrfxCtlEvents_onmouseupEventHandler onmouseup;

        public virtual extern event ISGrfxCtlEvents_ondblclickEventHandler ondblclick;

        public virtual extern event ISGrfxCtlEvents_onclickEventHandler onclick;
    }
}

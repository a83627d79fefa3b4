namespace DAExpressLib
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IMMSeqMgrEvents_SinkHelper : IMMSeqMgrEvents
    {
        public int m_dwCookie;
        public IMMSeqMgrEvents_oninitEventHandler m_oninitDelegate;
        public IMMSeqMgrEvents_onplayEventHandler m_onplayDelegate;
        public IMMSeqMgrEvents_onstopEventHandler m_onstopDelegate;
        public IMMSeqMgrEvents_onpauseEventHandler m_onpauseDelegate;
        public IMMSeqMgrEvents_onseekEventHandler m_onseekDelegate;

        internal IMMSeqMgrEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_oninitDelegate = null;
            this.m_onplayDelegate = null;
            this.m_onstopDelegate = null;
            this.m_onpauseDelegate = null;
            this.m_onseekDelegate = null;
        }

        public void oninit()
        {
            if (this.m_oninitDelegate != null)
            {
                this.m_oninitDelegate();
            }
        }

        public void onplay(string bstrTimeline)
        {
            if (this.m_onplayDelegate != null)
            {
                this.m_onplayDelegate(bstrTimeline);
            }
        }

        public void onstop(string bstrTimeline)
        {
            if (this.m_onstopDelegate != null)
            {
                this.m_onstopDelegate(bstrTimeline);
            }
        }

        public void onpause(string bstrTimeline)
        {
            if (this.m_onpauseDelegate != null)
            {
                this.m_onpauseDelegate(bstrTimeline);
            }
        }

        public void onseek(string bstrTimeline, double dblSeekTime)
        {
            if (this.m_onseekDelegate != null)
            {
                this.m_onseekDelegate(bstrTimeline, dblSeekTime);
            }
        }
    }
}

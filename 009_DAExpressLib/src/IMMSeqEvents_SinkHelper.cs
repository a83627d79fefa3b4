namespace DAExpressLib
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IMMSeqEvents_SinkHelper : IMMSeqEvents
    {
        public int m_dwCookie;
        public IMMSeqEvents_onplayEventHandler m_onplayDelegate;
        public IMMSeqEvents_onstopEventHandler m_onstopDelegate;
        public IMMSeqEvents_onpauseEventHandler m_onpauseDelegate;
        public IMMSeqEvents_onseekEventHandler m_onseekDelegate;

        internal IMMSeqEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_onplayDelegate = null;
            this.m_onstopDelegate = null;
            this.m_onpauseDelegate = null;
            this.m_onseekDelegate = null;
        }

        public void onplay(int lCookie)
        {
            if (this.m_onplayDelegate != null)
            {
                this.m_onplayDelegate(lCookie);
            }
        }

        public void onstop(int lCookie)
        {
            if (this.m_onstopDelegate != null)
            {
                this.m_onstopDelegate(lCookie);
            }
        }

        public void onpause(int lCookie)
        {
            if (this.m_onpauseDelegate != null)
            {
                this.m_onpauseDelegate(lCookie);
            }
        }

        public void onseek(int lCookie, double dblSeekTime)
        {
            if (this.m_onseekDelegate != null)
            {
                this.m_onseekDelegate(lCookie, dblSeekTime);
            }
        }
    }
}

namespace DAExpressLib
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ISGrfxCtlEvents_SinkHelper : ISGrfxCtlEvents
    {
        public int m_dwCookie;
        public ISGrfxCtlEvents_onmousemoveEventHandler m_onmousemoveDelegate;
        public ISGrfxCtlEvents_onmouseoverEventHandler m_onmouseoverDelegate;
        public ISGrfxCtlEvents_onmouseoutEventHandler m_onmouseoutDelegate;
        public ISGrfxCtlEvents_onmousedownEventHandler m_onmousedownDelegate;
        public ISGrfxCtlEvents_onmouseupEventHandler m_onmouseupDelegate;
        public ISGrfxCtlEvents_ondblclickEventHandler m_ondblclickDelegate;
        public ISGrfxCtlEvents_onclickEventHandler m_onclickDelegate;

        internal ISGrfxCtlEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_onmousemoveDelegate = null;
            this.m_onmouseoverDelegate = null;
            this.m_onmouseoutDelegate = null;
            this.m_onmousedownDelegate = null;
            this.m_onmouseupDelegate = null;
            this.m_ondblclickDelegate = null;
            this.m_onclickDelegate = null;
        }

        public void onmousemove(int Button, int Shift, int X, int Y)
        {
            if (this.m_onmousemoveDelegate != null)
            {
                this.m_onmousemoveDelegate(Button, Shift, X, Y);
            }
        }

        public void onmouseover()
        {
            if (this.m_onmouseoverDelegate != null)
            {
                this.m_onmouseoverDelegate();
            }
        }

        public void onmouseout()
        {
            if (this.m_onmouseoutDelegate != null)
            {
                this.m_onmouseoutDelegate();
            }
        }

        public void onmousedown(int Button, int Shift, int X, int Y)
        {
            if (this.m_onmousedownDelegate != null)
            {
                this.m_onmousedownDelegate(Button, Shift, X, Y);
            }
        }

        public void onmouseup(int Button, int Shift, int X, int Y)
        {
            if (this.m_onmouseupDelegate != null)
            {
                this.m_onmouseupDelegate(Button, Shift, X, Y);
            }
        }

        public void ondblclick()
        {
            if (this.m_ondblclickDelegate != null)
            {
                this.m_ondblclickDelegate();
            }
        }

        public void onclick()
        {
            if (this.m_onclickDelegate != null)
            {
                this.m_onclickDelegate();
            }
        }
    }
}

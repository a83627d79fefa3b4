namespace DAExpressLib
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ISpriteCtlEvents_SinkHelper : ISpriteCtlEvents
    {
        public int m_dwCookie;
        public ISpriteCtlEvents_onplaymarkerEventHandler m_onplaymarkerDelegate;
        public ISpriteCtlEvents_onmarkerEventHandler m_onmarkerDelegate;
        public ISpriteCtlEvents_onmousemoveEventHandler m_onmousemoveDelegate;
        public ISpriteCtlEvents_onmouseoverEventHandler m_onmouseoverDelegate;
        public ISpriteCtlEvents_onmouseoutEventHandler m_onmouseoutDelegate;
        public ISpriteCtlEvents_onmousedownEventHandler m_onmousedownDelegate;
        public ISpriteCtlEvents_onmouseupEventHandler m_onmouseupDelegate;
        public ISpriteCtlEvents_ondblclickEventHandler m_ondblclickDelegate;
        public ISpriteCtlEvents_onclickEventHandler m_onclickDelegate;
        public ISpriteCtlEvents_onmedialoadedEventHandler m_onmedialoadedDelegate;
        public ISpriteCtlEvents_onseekEventHandler m_onseekDelegate;
        public ISpriteCtlEvents_onframeseekEventHandler m_onframeseekDelegate;
        public ISpriteCtlEvents_onstopEventHandler m_onstopDelegate;
        public ISpriteCtlEvents_onpauseEventHandler m_onpauseDelegate;
        public ISpriteCtlEvents_onplayEventHandler m_onplayDelegate;

        internal ISpriteCtlEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_onplaymarkerDelegate = null;
            this.m_onmarkerDelegate = null;
            this.m_onmousemoveDelegate = null;
            this.m_onmouseoverDelegate = null;
            this.m_onmouseoutDelegate = null;
            this.m_onmousedownDelegate = null;
            this.m_onmouseupDelegate = null;
            this.m_ondblclickDelegate = null;
            this.m_onclickDelegate = null;
            this.m_onmedialoadedDelegate = null;
            this.m_onseekDelegate = null;
            this.m_onframeseekDelegate = null;
            this.m_onstopDelegate = null;
            this.m_onpauseDelegate = null;
            this.m_onplayDelegate = null;
        }

        public void onplaymarker(string MarkerName)
        {
            if (this.m_onplaymarkerDelegate != null)
            {
                this.m_onplaymarkerDelegate(MarkerName);
            }
        }

        public void onmarker(string MarkerName)
        {
            if (this.m_onmarkerDelegate != null)
            {
                this.m_onmarkerDelegate(MarkerName);
            }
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

        public void onmedialoaded(string URL)
        {
            if (this.m_onmedialoadedDelegate != null)
            {
                this.m_onmedialoadedDelegate(URL);
            }
        }

        public void onseek(double Time)
        {
            if (this.m_onseekDelegate != null)
            {
                this.m_onseekDelegate(Time);
            }
        }

        public void onframeseek(uint Frame)
        {
            if (this.m_onframeseekDelegate != null)
            {
                this.m_onframeseekDelegate(Frame);
            }
        }

        public void onstop()
        {
            if (this.m_onstopDelegate != null)
            {
                this.m_onstopDelegate();
            }
        }

        public void onpause()
        {
            if (this.m_onpauseDelegate != null)
            {
                this.m_onpauseDelegate();
            }
        }

        public void onplay()
        {
            if (this.m_onplayDelegate != null)
            {
                this.m_onplayDelegate();
            }
        }
    }
}

namespace DirectAnimation
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IDAViewerControlEvents_SinkHelper : _IDAViewerControlEvents
    {
        public int m_dwCookie;
        public _IDAViewerControlEvents_ResumeEventHandler m_ResumeDelegate;
        public _IDAViewerControlEvents_PauseEventHandler m_PauseDelegate;
        public _IDAViewerControlEvents_StopEventHandler m_StopDelegate;
        public _IDAViewerControlEvents_ErrorEventHandler m_ErrorDelegate;
        public _IDAViewerControlEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _IDAViewerControlEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _IDAViewerControlEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _IDAViewerControlEvents_ClickEventHandler m_ClickDelegate;
        public _IDAViewerControlEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _IDAViewerControlEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _IDAViewerControlEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _IDAViewerControlEvents_StartEventHandler m_StartDelegate;

        internal _IDAViewerControlEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ResumeDelegate = null;
            this.m_PauseDelegate = null;
            this.m_StopDelegate = null;
            this.m_ErrorDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_ClickDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_StartDelegate = null;
        }

        public void Resume()
        {
            if (this.m_ResumeDelegate != null)
            {
                this.m_ResumeDelegate();
            }
        }

        public void Pause()
        {
            if (this.m_PauseDelegate != null)
            {
                this.m_PauseDelegate();
            }
        }

        public void Stop()
        {
            if (this.m_StopDelegate != null)
            {
                this.m_StopDelegate();
            }
        }

        public void Error()
        {
            if (this.m_ErrorDelegate != null)
            {
                this.m_ErrorDelegate();
            }
        }

        public void KeyDown()
        {
            if (this.m_KeyDownDelegate != null)
            {
                this.m_KeyDownDelegate();
            }
        }

        public void KeyUp()
        {
            if (this.m_KeyUpDelegate != null)
            {
                this.m_KeyUpDelegate();
            }
        }

        public void KeyPress()
        {
            if (this.m_KeyPressDelegate != null)
            {
                this.m_KeyPressDelegate();
            }
        }

        public void Click()
        {
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }

        public void MouseMove()
        {
            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate();
            }
        }

        public void MouseDown()
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate();
            }
        }

        public void MouseUp()
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate();
            }
        }

        public void Start()
        {
            if (this.m_StartDelegate != null)
            {
                this.m_StartDelegate();
            }
        }
    }
}

namespace WEBSHELLLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _Shelsel2Events_SinkHelper : _Shelsel2Events
    {
        public int m_dwCookie;
        public _Shelsel2Events_OnSelectEventHandler m_OnSelectDelegate;
        public _Shelsel2Events_OnClickEventHandler m_OnClickDelegate;
        public _Shelsel2Events_RClickEventHandler m_RClickDelegate;

        internal _Shelsel2Events_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnSelectDelegate = null;
            this.m_OnClickDelegate = null;
            this.m_RClickDelegate = null;
        }

        public void OnSelect()
        {
            if (this.m_OnSelectDelegate != null)
            {
                this.m_OnSelectDelegate();
            }
        }

        public void OnClick()
        {
            if (this.m_OnClickDelegate != null)
            {
                this.m_OnClickDelegate();
            }
        }

        public void RClick()
        {
            if (this.m_RClickDelegate != null)
            {
                this.m_RClickDelegate();
            }
        }
    }

    // The Guid is the one _Shelsel2Events_EventProvider asks the connection point for.
    [ComImport]
    [Guid("2B464071-A8C2-11D1-82D0-00A0C9749EEF")]
    public interface _Shelsel2Events
    {
        void OnSelect();

        void OnClick();

        void RClick();
    }

    public delegate void _Shelsel2Events_OnSelectEventHandler();

    public delegate void _Shelsel2Events_OnClickEventHandler();

    public delegate void _Shelsel2Events_RClickEventHandler();

    [ComEventInterface(typeof(_Shelsel2Events), typeof(_Shelsel2Events_EventProvider))]
    [ComVisible(false)]
    public interface _Shelsel2Events_Event
    {
        event _Shelsel2Events_OnSelectEventHandler OnSelect;

        event _Shelsel2Events_OnClickEventHandler OnClick;

        event _Shelsel2Events_RClickEventHandler RClick;
    }

    internal sealed partial class _Shelsel2Events_EventProvider
    {
        event _Shelsel2Events_OnSelectEventHandler _Shelsel2Events_Event.OnSelect
        {
            add { this.add_OnSelect(value); }
            remove { this.remove_OnSelect(value); }
        }

        event _Shelsel2Events_OnClickEventHandler _Shelsel2Events_Event.OnClick
        {
            add { this.add_OnClick(value); }
            remove { this.remove_OnClick(value); }
        }

        event _Shelsel2Events_RClickEventHandler _Shelsel2Events_Event.RClick
        {
            add { this.add_RClick(value); }
            remove { this.remove_RClick(value); }
        }
    }
}

namespace X3Formula
{
    using System.Runtime.InteropServices;

    // The Guid is the one __X3Formule_EventProvider asks the connection point for; the code gives no
    // DispIds or parameters for the events.
    [ComImport]
    [Guid("9BE4724F-5B4F-4E8E-9D94-28586FEC185E")]
    public interface __X3Formule
    {
        void OpenItem();

        void ItemClick();
    }

    public delegate void __X3Formule_OpenItemEventHandler();

    public delegate void __X3Formule_ItemClickEventHandler();

    [ComEventInterface(typeof(__X3Formule), typeof(__X3Formule_EventProvider))]
    [ComVisible(false)]
    public interface __X3Formule_Event
    {
        event __X3Formule_OpenItemEventHandler OpenItem;

        event __X3Formule_ItemClickEventHandler ItemClick;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __X3Formule_SinkHelper : __X3Formule
    {
        public int m_dwCookie;
        public __X3Formule_OpenItemEventHandler m_OpenItemDelegate;
        public __X3Formule_ItemClickEventHandler m_ItemClickDelegate;

        internal __X3Formule_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OpenItemDelegate = null;
            this.m_ItemClickDelegate = null;
        }

        public void OpenItem()
        {
            if (this.m_OpenItemDelegate != null)
            {
                this.m_OpenItemDelegate();
            }
        }

        public void ItemClick()
        {
            if (this.m_ItemClickDelegate != null)
            {
                this.m_ItemClickDelegate();
            }
        }
    }
}

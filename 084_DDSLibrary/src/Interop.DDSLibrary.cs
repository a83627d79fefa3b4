/*
 * Turns calls made through five event interfaces into delegate calls. Each sealed class implements
 * one interface, and each of its methods checks a matching public delegate field and invokes it
 * with the same arguments when it is set. When a field is unset the call does nothing, except in
 * the layout sink, which returns false or writes false to its out parameter. Callers assign the
 * delegate fields directly after construction, and the internal constructors mean only code in
 * this assembly can create instances.
 */
namespace DDSLibrary
{
    using System.Runtime.InteropServices;


    /// <summary>
    /// ClassInterfaceType.None stops COM interop from generating a class interface, so COM clients
    /// reach this object only through the interfaces it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IPolylineEvents_SinkHelper: IPolylineEvents
    {
        /// <summary>
        /// The key value a is passed through unchanged, and with no handler attached the call is
        /// dropped without error.
        /// </summary>
        public void KeyPress(int a)
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate.Invoke(a);
            }
        }

        public void Click()
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate.Invoke();
            }
        }

        public void DblClick()
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate.Invoke();
            }
        }

        public void QueryStartDrag()
        {
            if (m_QueryStartDragDelegate != null)
            {
                m_QueryStartDragDelegate.Invoke();
            }
        }

        /// <summary>
        /// The fields would default to these values anyway, so the constructor only makes the empty
        /// starting state explicit.
        /// </summary>
        internal IPolylineEvents_SinkHelper() {
            m_dwCookie = 0;
            m_KeyPressDelegate = null;
            m_ClickDelegate = null;
            m_DblClickDelegate = null;
            m_QueryStartDragDelegate = null;
        }

        public IPolylineEvents_KeyPressEventHandler m_KeyPressDelegate;
        public IPolylineEvents_ClickEventHandler m_ClickDelegate;
        public IPolylineEvents_DblClickEventHandler m_DblClickDelegate;
        public IPolylineEvents_QueryStartDragEventHandler m_QueryStartDragDelegate;
        /// <summary>
        /// The class zeroes this integer in the constructor and never reads or changes it after
        /// that, so its meaning belongs to whatever code assigns it.
        /// </summary>
        public int m_dwCookie;
    }

    /// <summary>
    /// Works the same way as the polyline sink, but its fields are typed to the comb interface's
    /// handler delegates, so a handler of one delegate type cannot be assigned to the other sink's
    /// field.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ICombEvents_SinkHelper: ICombEvents
    {
        public void KeyPress(int a)
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate.Invoke(a);
            }
        }

        public void Click()
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate.Invoke();
            }
        }

        public void DblClick()
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate.Invoke();
            }
        }

        public void QueryStartDrag()
        {
            if (m_QueryStartDragDelegate != null)
            {
                m_QueryStartDragDelegate.Invoke();
            }
        }

        internal ICombEvents_SinkHelper() {
            m_dwCookie = 0;
            m_KeyPressDelegate = null;
            m_ClickDelegate = null;
            m_DblClickDelegate = null;
            m_QueryStartDragDelegate = null;
        }

        public ICombEvents_KeyPressEventHandler m_KeyPressDelegate;
        public ICombEvents_ClickEventHandler m_ClickDelegate;
        public ICombEvents_DblClickEventHandler m_DblClickDelegate;
        public ICombEvents_QueryStartDragEventHandler m_QueryStartDragDelegate;
        public int m_dwCookie;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IDDSIconEvents_SinkHelper: IDDSIconEvents
    {
        /// <summary>
        /// The two integers are forwarded in the order they arrive.
        /// </summary>
        public void Click(int a, int b)
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate.Invoke(a, b);
            }
        }

        internal IDDSIconEvents_SinkHelper() {
            m_dwCookie = 0;
            m_ClickDelegate = null;
        }

        public IDDSIconEvents_ClickEventHandler m_ClickDelegate;
        public int m_dwCookie;
    }

    /// <summary>
    /// Unlike the other sinks, two of its members return data to the caller, so a missing handler
    /// has to produce a default answer.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IDdsSurfaceEventLayout_SinkHelper: IDdsSurfaceEventLayout
    {
        public void NotifyLayoutCompleted()
        {
            if (m_NotifyLayoutCompletedDelegate != null)
            {
                m_NotifyLayoutCompletedDelegate.Invoke();
            }
        }

        public bool RequestContinueLayout()
        {
            bool flag;
            // With no handler attached, the reply is false rather than an attempt to invoke a null
            // delegate.
            if (m_RequestContinueLayoutDelegate == null)
            {
                flag = false;
            }
            else
            {
                flag = m_RequestContinueLayoutDelegate.Invoke();
            }
            return flag;
        }

        /// <summary>
        /// When no handler is attached, b comes back false; the handler's out parameter is only
        /// written through to b when a delegate is invoked.
        /// </summary>
        public void RequestLayout(object a, out bool b)
        {
            // An out parameter must be assigned on every path before return, which is why the else
            // branch cannot be removed.
            if (m_RequestLayoutDelegate != null)
            {
                m_RequestLayoutDelegate.Invoke(a, out b);
            }
            else
            {
                b = false;
            }
        }

        internal IDdsSurfaceEventLayout_SinkHelper() {
            m_dwCookie = 0;
            m_NotifyLayoutCompletedDelegate = null;
            m_RequestContinueLayoutDelegate = null;
            m_RequestLayoutDelegate = null;
        }

        public IDdsSurfaceEventLayout_NotifyLayoutCompletedEventHandler m_NotifyLayoutCompletedDelegate;
        public IDdsSurfaceEventLayout_RequestContinueLayoutEventHandler m_RequestContinueLayoutDelegate;
        public IDdsSurfaceEventLayout_RequestLayoutEventHandler m_RequestLayoutDelegate;
        public int m_dwCookie;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IDDSLabelEvents_SinkHelper: IDDSLabelEvents
    {
        /// <summary>
        /// Nothing is returned here, so a missing handler needs no default value and the event is
        /// simply skipped.
        /// </summary>
        public void OnRightClick(int a, int b)
        {
            if (m_OnRightClickDelegate != null)
            {
                m_OnRightClickDelegate.Invoke(a, b);
            }
        }

        public void TextChangedByUser()
        {
            if (m_TextChangedByUserDelegate != null)
            {
                m_TextChangedByUserDelegate.Invoke();
            }
        }

        internal IDDSLabelEvents_SinkHelper() {
            m_dwCookie = 0;
            m_OnRightClickDelegate = null;
            m_TextChangedByUserDelegate = null;
        }

        /// <summary>
        /// The two handler fields are independent, so setting or clearing one does not affect
        /// dispatch of the other event.
        /// </summary>
        public IDDSLabelEvents_OnRightClickEventHandler m_OnRightClickDelegate;
        public IDDSLabelEvents_TextChangedByUserEventHandler m_TextChangedByUserDelegate;
        public int m_dwCookie;
    }
}

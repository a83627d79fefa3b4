#pragma warning disable 1591


namespace ComCtl3
{
	// Define the class that provides the sink implementation.
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class __CoolBar_SinkHelper : ComCtl3.__CoolBar
	{
		// The cookie value obtained from UCOMIConnectionPoint.Advise.
		public int m_dwCookie;
    	/// <summary>
    	/// Each helper is advised once per subscription, and the provider fills exactly one of
    	/// these delegates. The others stay null, so that helper ignores those events.
    	/// </summary>
    	public __CoolBar_HeightChangedEventHandler m_HeightChangedDelegate;
        public __CoolBar_DblClickEventHandler m_DblClickDelegate;
        public __CoolBar_ClickEventHandler m_ClickDelegate;
        public __CoolBar_MouseUpEventHandler m_MouseUpDelegate;
        public __CoolBar_MouseDownEventHandler m_MouseDownDelegate;
        public __CoolBar_MouseMoveEventHandler m_MouseMoveDelegate;
        public __CoolBar_ResizeEventHandler m_ResizeDelegate;
        public __CoolBar_OLEStartDragEventHandler m_OLEStartDragDelegate;
        public __CoolBar_OLESetDataEventHandler m_OLESetDataDelegate;
        public __CoolBar_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
        public __CoolBar_OLEDragOverEventHandler m_OLEDragOverDelegate;
        public __CoolBar_OLEDragDropEventHandler m_OLEDragDropDelegate;
        public __CoolBar_OLECompleteDragEventHandler m_OLECompleteDragDelegate;

		// Wrapper method for use by client.
		public void HeightChanged(float a)
		{
            // A null delegate makes the call a no-op. This also covers an event that arrives after
            // Advise but before the provider stores the delegate.
            if(m_HeightChangedDelegate != null) m_HeightChangedDelegate(a);
		}

		// Wrapper method for use by client.
		public void DblClick()
		{
            if(m_DblClickDelegate != null) m_DblClickDelegate();
		}

		// Wrapper method for use by client.
		public void Click()
		{
            if(m_ClickDelegate != null) m_ClickDelegate();
		}

		// Wrapper method for use by client.
		public void MouseUp(short a, short b, float c, float d)
		{
            if(m_MouseUpDelegate != null) m_MouseUpDelegate(a, b, c, d);
		}

		// Wrapper method for use by client.
		public void MouseDown(short a, short b, float c, float d)
		{
            if(m_MouseDownDelegate != null) m_MouseDownDelegate(a, b, c, d);
		}

		// Wrapper method for use by client.
		public void MouseMove(short a, short b, float c, float d)
		{
            if(m_MouseMoveDelegate != null) m_MouseMoveDelegate(a, b, c, d);
		}

		// Wrapper method for use by client.
		public void Resize()
		{
            if(m_ResizeDelegate != null) m_ResizeDelegate();
		}

		// Wrapper method for use by client.
		public void OLEStartDrag(ref VBRUN.DataObject a, ref int b)
		{
            // The ref arguments pass straight through, so values a handler writes go back to the
            // caller of this sink method.
            if(m_OLEStartDragDelegate != null) m_OLEStartDragDelegate(ref a, ref b);
		}

		// Wrapper method for use by client.
		public void OLESetData(ref VBRUN.DataObject a, ref short b)
		{
            if(m_OLESetDataDelegate != null) m_OLESetDataDelegate(ref a, ref b);
		}

		// Wrapper method for use by client.
		public void OLEGiveFeedback(ref int a, ref bool b)
		{
            if(m_OLEGiveFeedbackDelegate != null) m_OLEGiveFeedbackDelegate(ref a, ref b);
		}

		// Wrapper method for use by client.
		public void OLEDragOver(ref VBRUN.DataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g)
		{
            if(m_OLEDragOverDelegate != null) m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
		}

		// Wrapper method for use by client.
		public void OLEDragDrop(ref VBRUN.DataObject a, ref int b, ref short c, ref short d, ref float e, ref float f)
		{
            if(m_OLEDragDropDelegate != null) m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
		}

		// Wrapper method for use by client.
		public void OLECompleteDrag(ref int a)
		{
            if(m_OLECompleteDragDelegate != null) m_OLECompleteDragDelegate(ref a);
		}

		/// <summary>
		/// Internal so only this assembly creates helpers. The cookie stays 0 until the provider
		/// stores the one Advise returns.
		/// </summary>
		internal __CoolBar_SinkHelper()
		{
			m_dwCookie = 0;
    		m_HeightChangedDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
            m_MouseUpDelegate = null;
            m_MouseDownDelegate = null;
            m_MouseMoveDelegate = null;
            m_ResizeDelegate = null;
            m_OLEStartDragDelegate = null;
            m_OLESetDataDelegate = null;
            m_OLEGiveFeedbackDelegate = null;
            m_OLEDragOverDelegate = null;
            m_OLEDragDropDelegate = null;
            m_OLECompleteDragDelegate = null;
		}
	}	
}
#pragma warning restore 1591

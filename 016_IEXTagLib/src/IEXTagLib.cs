namespace IEXTagLib
{
	using System.Runtime.InteropServices;

	// The Guid is the one HTMLPersistEvents_EventProvider asks the connection point for; the code gives no
	// DispIds or parameters for the events.
	[ComImport]
	[Guid("3050F4C7-98B5-11CF-BB82-00AA00BDCE0B")]
	public interface HTMLPersistEvents
	{
		void onload();

		void onsave();
	}

	public delegate void HTMLPersistEvents_onloadEventHandler();

	public delegate void HTMLPersistEvents_onsaveEventHandler();

	[ComEventInterface(typeof(HTMLPersistEvents), typeof(HTMLPersistEvents_EventProvider))]
	[ComVisible(false)]
	public interface HTMLPersistEvents_Event
	{
		event HTMLPersistEvents_onloadEventHandler onload;

		event HTMLPersistEvents_onsaveEventHandler onsave;
	}

	[ClassInterface(ClassInterfaceType.None)]
	public sealed class HTMLPersistEvents_SinkHelper : HTMLPersistEvents
	{
		public int m_dwCookie;
		public HTMLPersistEvents_onloadEventHandler m_onloadDelegate;
		public HTMLPersistEvents_onsaveEventHandler m_onsaveDelegate;

		internal HTMLPersistEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_onloadDelegate = null;
			this.m_onsaveDelegate = null;
		}

		public void onload()
		{
			if (this.m_onloadDelegate != null)
			{
				this.m_onloadDelegate();
			}
		}

		public void onsave()
		{
			if (this.m_onsaveDelegate != null)
			{
				this.m_onsaveDelegate();
			}
		}
	}

	internal sealed partial class HTMLPersistEvents_EventProvider
	{
		event HTMLPersistEvents_onloadEventHandler HTMLPersistEvents_Event.onload
		{
			add { this.add_onload(value); }
			remove { this.remove_onload(value); }
		}

		event HTMLPersistEvents_onsaveEventHandler HTMLPersistEvents_Event.onsave
		{
			add { this.add_onsave(value); }
			remove { this.remove_onsave(value); }
		}

		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (HTMLPersistEvents_SinkHelper helper in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					}
					System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
				}
			}
			catch (System.Exception)
			{
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	// The Guid is the one LayoutRectEvents_EventProvider asks the connection point for; the code gives no
	// DispIds or parameters for the events.
	[ComImport]
	[Guid("3050F674-98B5-11CF-BB82-00AA00BDCE0B")]
	public interface LayoutRectEvents
	{
		void onlayoutcomplete();

		void onpage();
	}

	public delegate void LayoutRectEvents_onlayoutcompleteEventHandler();

	public delegate void LayoutRectEvents_onpageEventHandler();

	[ComEventInterface(typeof(LayoutRectEvents), typeof(LayoutRectEvents_EventProvider))]
	[ComVisible(false)]
	public interface LayoutRectEvents_Event
	{
		event LayoutRectEvents_onlayoutcompleteEventHandler onlayoutcomplete;

		event LayoutRectEvents_onpageEventHandler onpage;
	}

	[ClassInterface(ClassInterfaceType.None)]
	public sealed class LayoutRectEvents_SinkHelper : LayoutRectEvents
	{
		public int m_dwCookie;
		public LayoutRectEvents_onlayoutcompleteEventHandler m_onlayoutcompleteDelegate;
		public LayoutRectEvents_onpageEventHandler m_onpageDelegate;

		internal LayoutRectEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_onlayoutcompleteDelegate = null;
			this.m_onpageDelegate = null;
		}

		public void onlayoutcomplete()
		{
			if (this.m_onlayoutcompleteDelegate != null)
			{
				this.m_onlayoutcompleteDelegate();
			}
		}

		public void onpage()
		{
			if (this.m_onpageDelegate != null)
			{
				this.m_onpageDelegate();
			}
		}
	}

	internal sealed partial class LayoutRectEvents_EventProvider
	{
		event LayoutRectEvents_onlayoutcompleteEventHandler LayoutRectEvents_Event.onlayoutcomplete
		{
			add { this.add_onlayoutcomplete(value); }
			remove { this.remove_onlayoutcomplete(value); }
		}

		event LayoutRectEvents_onpageEventHandler LayoutRectEvents_Event.onpage
		{
			add { this.add_onpage(value); }
			remove { this.remove_onpage(value); }
		}

		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (LayoutRectEvents_SinkHelper helper in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					}
					System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
				}
			}
			catch (System.Exception)
			{
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}
}

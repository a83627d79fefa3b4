namespace ResEditPKGLib
{
	using System.Runtime.InteropServices;
	
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _ITabEditorEvents_SinkHelper : _ITabEditorEvents
	{
		/// <summary>
		/// Cookie handed back when this sink is attached to the component's connection point; it
		/// must be kept unchanged, because detaching the sink needs the same value.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// Internal constructor, so only code in this assembly creates sinks; a host cannot build
		/// one and attach it by hand.
		/// </summary>
		internal _ITabEditorEvents_SinkHelper()
		{
			// Zero marks a sink that is not yet attached, so a cookie of 0 means there is nothing
			// to detach.
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _ICalEditorEvents_SinkHelper : _ICalEditorEvents
	{
		/// <summary>
		/// Holds the connection cookie for calendar editor events; every sink class in this file
		/// keeps the same rule of one cookie per attached sink.
		/// </summary>
		public int m_dwCookie;
		internal _ICalEditorEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IMenuEdEvents_SinkHelper : _IMenuEdEvents
	{
		/// <summary>
		/// One sink object serves one connection, so attaching the same instance twice would
		/// overwrite the first cookie and leave that connection impossible to detach.
		/// </summary>
		public int m_dwCookie;
		internal _IMenuEdEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _ICTBEdEvents_SinkHelper : _ICTBEdEvents
	{
		public int m_dwCookie;
		internal _ICTBEdEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IDlgEditorEvents_SinkHelper : _IDlgEditorEvents
	{
		/// <summary>
		/// ClassInterfaceType.None makes COM see only the event interface, so event calls reach the
		/// component through that interface alone and no generated class interface is exposed.
		/// </summary>
		public int m_dwCookie;
		internal _IDlgEditorEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IVersionBlkEvents_SinkHelper : _IVersionBlkEvents
	{
		/// <summary>
		/// Public field rather than a property, so interop code can write the returned cookie
		/// straight into it.
		/// </summary>
		public int m_dwCookie;
		internal _IVersionBlkEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IBmpEdEvents_SinkHelper : _IBmpEdEvents
	{
		public int m_dwCookie;
		internal _IBmpEdEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _ILBEditorEvents_SinkHelper : _ILBEditorEvents
	{
		public int m_dwCookie;
		internal _ILBEditorEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IStatEditorEvents_SinkHelper : _IStatEditorEvents
	{
		public int m_dwCookie;
		internal _IStatEditorEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IAccelEdEvents_SinkHelper : _IAccelEdEvents
	{
		public int m_dwCookie;
		internal _IAccelEdEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _ICustomEditorEvents_SinkHelper : _ICustomEditorEvents
	{
		public int m_dwCookie;
		internal _ICustomEditorEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _ITBResEvents_SinkHelper : _ITBResEvents
	{
		public int m_dwCookie;
		internal _ITBResEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IComboEditorEvents_SinkHelper : _IComboEditorEvents
	{
		public int m_dwCookie;
		internal _IComboEditorEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _ICustomResEvents_SinkHelper : _ICustomResEvents
	{
		public int m_dwCookie;
		internal _ICustomResEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IEdBoxEditorEvents_SinkHelper : _IEdBoxEditorEvents
	{
		/// <summary>
		/// The cookie is an int; its value carries no meaning beyond identifying this connection to
		/// the component.
		/// </summary>
		public int m_dwCookie;
		internal _IEdBoxEditorEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IListEditorEvents_SinkHelper : _IListEditorEvents
	{
		public int m_dwCookie;
		internal _IListEditorEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
	/// <summary>
	///    This class implements the COM Event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IDlgResEvents_SinkHelper : _IDlgResEvents
	{
		/// <summary>
		/// Dialog resource events follow the same cookie rule as the dialog editor sink above.
		/// </summary>
		public int m_dwCookie;
		internal _IDlgResEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
}

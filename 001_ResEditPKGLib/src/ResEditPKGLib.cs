/*
 * Holds the connection-point plumbing for seventeen event provider classes. Each is a sealed
 * partial class that implements its matching _I…Events_Event interface and IDisposable. Every
 * provider follows the same path: the constructor casts the supplied object to
 * UCOMIConnectionPointContainer and keeps it. Init then asks that container for the connection
 * point whose interface ID is built from a 16-byte array, and resets the list that holds sink
 * helpers. Dispose runs Finalize and then suppresses finalization. The constructor must run before
 * Init, because Init reads the container field; the providers share no state with one another.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace ResEditPKGLib
{
	#region IAccelResEvents_Event

	internal sealed partial class _IAccelResEvents_EventProvider : _IAccelResEvents_Event, IDisposable
	{
		/// <summary>
		/// The object passed to the constructor, cast to the container interface; Init reads it, so
		/// it must be set before Init runs.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		/// <summary>
		/// Untyped list that Init replaces with a fresh empty ArrayList on every call, dropping any
		/// helpers it held before.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// The connection point found by Init; it stays null until an Init call returns normally.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Looks up the container's connection point for this provider's event interface and
		/// prepares an empty sink-helper list. If m_ConnectionPointContainer is null, the call
		/// throws NullReferenceException before either field is written.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			// Guid(byte[]) needs exactly 16 bytes and throws ArgumentException otherwise. Across
			// the providers in this document, the arrays match except for their first byte.
			Guid tmpGuid = new Guid(new byte[16]
			{
				84,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			// FindConnectionPoint on this interface returns void, so a failing HRESULT, such as no
			// point for this ID, arrives as an exception and the two assignments below never run.
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			// Written only after the lookup returns, so the field never holds a point from a
			// failed call.
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// The cast throws InvalidCastException if the object does not implement the container
		/// interface, while a null argument is stored as null. No lookup happens here; that waits
		/// for Init.
		/// </summary>
		public _IAccelResEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			// Calls this class's Finalize routine directly, then stops the GC from calling it
			// again after collection. A second Dispose call runs Finalize a second time.
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IIPEditorEvents_Event

	internal sealed partial class _IIPEditorEvents_EventProvider : _IIPEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Same lookup and list reset as the accelerator provider's Init; the ID array here starts
		/// with 66.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				66,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Stores the container only; m_ConnectionPoint remains null until Init is called.
		/// </summary>
		public _IIPEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			// Finalize runs here first, then finalization is suppressed so the GC does not repeat
			// it.
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IProgressEditorEvents_Event

	internal sealed partial class _IProgressEditorEvents_EventProvider : _IProgressEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Finds the progress editor's connection point; its ID array starts with 33, and a missing
		/// point leaves both fields unchanged.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				33,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// A non-container argument fails at this cast, before any COM call.
		/// </summary>
		public _IProgressEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region ISysLinkEditorEvents_Event

	internal sealed partial class _ISysLinkEditorEvents_EventProvider : _ISysLinkEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Lookup for the SysLink editor's event interface, whose ID array starts with 145.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				145,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			// On success both the connection point and a new empty helper list are set; on an
			// exception neither is.
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		public _ISysLinkEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IGroupBoxEditorEvents_Event

	internal sealed partial class _IGroupBoxEditorEvents_EventProvider : _IGroupBoxEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Group box provider's Init, identical in steps to the others; its ID array starts with
		/// 15.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				15,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Must precede Init, which dereferences the stored container.
		/// </summary>
		public _IGroupBoxEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region ISliderEditorEvents_Event

	internal sealed partial class _ISliderEditorEvents_EventProvider : _ISliderEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Slider provider lookup; ID array starts with 39.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				39,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			// Re-running Init replaces the list, so helpers added earlier are no longer reachable
			// through this field.
			m_aEventSinkHelpers = new ArrayList();
		}

		public _ISliderEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IButtonEditorEvents_Event

	internal sealed partial class _IButtonEditorEvents_EventProvider : _IButtonEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Button editor lookup; ID array starts with 18.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				18,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Keeps the container reference; the cast is the only check made on the argument.
		/// </summary>
		public _IButtonEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region ITreeEditorEvents_Event

	internal sealed partial class _ITreeEditorEvents_EventProvider : _ITreeEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Tree editor lookup; ID array starts with 48.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				48,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		public _ITreeEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		/// <summary>
		/// Same two-step disposal: an explicit Finalize call, then SuppressFinalize.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IDTPEditorEvents_Event

	internal sealed partial class _IDTPEditorEvents_EventProvider : _IDTPEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Date-time picker provider lookup; ID array starts with 60.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				60,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			// Assigned only after FindConnectionPoint returns without throwing.
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		public _IDTPEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IMenuResEvents_Event

	internal sealed partial class _IMenuResEvents_EventProvider : _IMenuResEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Menu resource provider lookup; ID array starts with 90.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				90,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// A null argument is accepted here and only fails later, when Init calls through it.
		/// </summary>
		public _IMenuResEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IHotKeyEditorEvents_Event

	internal sealed partial class _IHotKeyEditorEvents_EventProvider : _IHotKeyEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Hot-key editor lookup; ID array starts with 42.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				42,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		public _IHotKeyEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IHScrEditorEvents_Event

	internal sealed partial class _IHScrEditorEvents_EventProvider : _IHScrEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Lookup for the HScr editor; ID array starts with 27.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				27,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		public _IHScrEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		/// <summary>
		/// Dispose twice and Finalize runs twice, since nothing here records that disposal
		/// happened.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IFileFlagsEvents_Event

	internal sealed partial class _IFileFlagsEvents_EventProvider : _IFileFlagsEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// File-flags provider lookup; ID array starts with 122.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				122,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Init reads the container this constructor stores, so the constructor must run first.
		/// </summary>
		public _IFileFlagsEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IPictEditorEvents_Event

	internal sealed partial class _IPictEditorEvents_EventProvider : _IPictEditorEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Pict editor lookup; ID array starts with 6.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				6,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			// Fresh list on each call, starting empty.
			m_aEventSinkHelpers = new ArrayList();
		}

		public _IPictEditorEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region IStrEdEvents_Event

	internal sealed partial class _IStrEdEvents_EventProvider : _IStrEdEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// StrEd provider lookup; ID array starts with 126.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				126,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// The stored reference is the same object the caller passed, cast to the container
		/// interface.
		/// </summary>
		public _IStrEdEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region ICustomEdEvents_Event

	internal sealed partial class _ICustomEdEvents_EventProvider : _ICustomEdEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// CustomEd provider lookup; ID array starts with 132.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				132,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		public _ICustomEdEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		/// <summary>
		/// Same disposal order as every other provider in this document.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion

	#region ICursorEdEvents_Event

	internal sealed partial class _ICursorEdEvents_EventProvider : _ICursorEdEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// CursorEd provider lookup; ID array starts with 134, and a missing point leaves
		/// m_ConnectionPoint null.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint cPoint = null;
			Guid tmpGuid = new Guid(new byte[16]
			{
				134,
				216,
				170,
				116,
				148,
				50,
				203,
				73,
				187,
				93,
				233,
				186,
				177,
				50,
				191,
				213
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cPoint);
			m_ConnectionPoint = cPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Casts and stores the container; Init must follow before the connection point is
		/// available.
		/// </summary>
		public _ICursorEdEvents_EventProvider(object conPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)conPointContainer;
		}

		public void Dispose()
		{
			// Runs Finalize now, then suppresses the GC's later call for this instance.
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	#endregion
}

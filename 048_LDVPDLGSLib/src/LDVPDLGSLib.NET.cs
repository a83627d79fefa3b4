/*
 * Exposes a set of native COM dialog controls to .NET code: each imported class maps a registered
 * coclass through its Guid, and the runtime forwards every extern method to the native object by
 * dispatch id. The sink helper classes sit on the other side: the native control calls into them
 * to raise its outgoing events. Two helpers forward an event to a public delegate and do nothing
 * when that delegate is null, while the other six hold only an integer cookie. The classes share
 * no state with each other, so each control and each sink keeps its own delegate and cookie.
 */
namespace LDVPDLGSLib
{
	/// <summary>
	/// With ClassInterfaceType.None the runtime builds no automatic class interface, so COM reaches
	/// this sink only through the _DLDVPListVirusesEvents interface it implements.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _DLDVPListVirusesEvents_SinkHelper : _DLDVPListVirusesEvents
	{
		/// <summary>
		/// This field is public and set from outside the class; it holds the single handler that
		/// receives VirusSelected calls, and it stays null until something assigns it.
		/// </summary>
		public _DLDVPListVirusesEvents_VirusSelectedEventHandler m_VirusSelectedDelegate;
		/// <summary>
		/// The cookie starts at 0 and nothing in this class changes it, so any other value must be
		/// written by code that uses the sink.
		/// </summary>
		public int m_dwCookie;

		/// <summary>
		/// The native control raises its event through this method, and the method passes all three
		/// arguments to the handler unchanged, in the same order.
		/// </summary>
		public void VirusSelected(string name, int value, bool flag)
		{
			// When no handler is assigned the event is dropped without error, so a control can
			// raise it before any subscriber exists.
			if (m_VirusSelectedDelegate != null)
			{
				m_VirusSelectedDelegate(name, value, flag);
				return;
			}
		}

		/// <summary>
		/// Because the constructor is internal, only code in this assembly can create a sink; it
		/// starts with no handler and a cookie of 0.
		/// </summary>
		internal _DLDVPListVirusesEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
			m_VirusSelectedDelegate = null;
		}
	}

	/// <summary>
	/// This sink declares no event method of its own, so it carries only the cookie.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _DLDVPVirusExclusionsEvents_SinkHelper : _DLDVPVirusExclusionsEvents
	{
		public int m_dwCookie;

		internal _DLDVPVirusExclusionsEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
		}
	}

	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _DLDVPStorageViewEvents_SinkHelper : _DLDVPStorageViewEvents
	{
		/// <summary>
		/// Holds the single receiver for ShowOptions; it is null until assigned, and assigning it
		/// again replaces the earlier handler instead of adding to it.
		/// </summary>
		public _DLDVPStorageViewEvents_ShowOptionsEventHandler m_ShowOptionsDelegate;
		public int m_dwCookie;

		/// <summary>
		/// Passes the option value through unchanged, and does nothing when no handler is set.
		/// </summary>
		public void ShowOptions(int option)
		{
			if (m_ShowOptionsDelegate != null)
			{
				m_ShowOptionsDelegate(option);
				return;
			}
		}

		internal _DLDVPStorageViewEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
			m_ShowOptionsDelegate = null;
		}
	}

	/// <summary>
	/// Like the other sinks that declare no handler, this one stores only its cookie.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _DLDVPRecipientsEvents_SinkHelper : _DLDVPRecipientsEvents
	{
		public int m_dwCookie;

		internal _DLDVPRecipientsEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
		}
	}

	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _DLDVPMessageConfigEvents_SinkHelper : _DLDVPMessageConfigEvents
	{
		public int m_dwCookie;

		internal _DLDVPMessageConfigEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
		}
	}

	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _DLDVPCompressedEvents_SinkHelper : _DLDVPCompressedEvents
	{
		public int m_dwCookie;

		internal _DLDVPCompressedEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
		}
	}

	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _DLDVPScheduleEvents_SinkHelper : _DLDVPScheduleEvents
	{
		public int m_dwCookie;

		internal _DLDVPScheduleEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
		}
	}

	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _DLDVPAboutDlgEvents_SinkHelper : _DLDVPAboutDlgEvents
	{
		public int m_dwCookie;

		internal _DLDVPAboutDlgEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
		}
	}
	[System.Runtime.InteropServices.ComSourceInterfaces("LDVPDLGSLib._DLDVPListVirusesEvents\0\0")]
	[System.Runtime.InteropServices.Guid("2E76B2BB-C603-11D1-826C-00A0C95C0756")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
	public partial class LDVPListVirusesClass : _DLDVPListViruses, LDVPListViruses, _DLDVPListVirusesEvents_Event
	{
		/// <summary>
		/// PreserveSig keeps the native signature as declared, so the runtime does not turn a
		/// failing result into an exception and the bool comes back as returned; DispId 2 must
		/// match the control's own dispatch id, or the call goes to a different member.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(2)]
		public virtual extern bool ShowDialog([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] [System.Runtime.InteropServices.In] object iUnk);

		/// <summary>
		/// -552 is the standard dispatch id for an ActiveX control's about box, and every imported
		/// class here uses it for AboutBox.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(-552)]
		public virtual extern void AboutBox();
	}

	/// <summary>
	/// Unlike the other imported classes, the type library flags here leave out FLicensed, so
	/// creating this control needs no license.
	/// </summary>
	[System.Runtime.InteropServices.ComSourceInterfaces("LDVPDLGSLib._DLDVPRecipientsEvents\0\0")]
	[System.Runtime.InteropServices.Guid("21CBC128-E397-11D1-B7A0-00A0C99C7131")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
	public class LDVPRecipientsClass : _DLDVPRecipients, LDVPRecipients, _DLDVPRecipientsEvents_Event
	{
		/// <summary>
		/// The same method name sits under dispatch id 1 here, 2 on the virus list control and 3 on
		/// the message config control, so each id is tied to its own class and cannot be copied
		/// from one to another.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(1)]
		public virtual extern bool ShowDialog([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] [System.Runtime.InteropServices.In] object iUnk);

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(-552)]
		public virtual extern void AboutBox();
	}

	/// <summary>
	/// The doubled null ends the list of source interface names that ComSourceInterfaces expects,
	/// and this class names exactly one event interface.
	/// </summary>
	[System.Runtime.InteropServices.ComSourceInterfaces("LDVPDLGSLib._DLDVPMessageConfigEvents\0\0")]
	[System.Runtime.InteropServices.Guid("2E76B2BF-C603-11D1-826C-00A0C95C0756")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
	public class LDVPMessageConfigClass : _DLDVPMessageConfig, LDVPMessageConfig, _DLDVPMessageConfigEvents_Event
	{
		/// <summary>
		/// The argument is marshalled as a bare IUnknown pointer, so any COM object can be passed;
		/// the shown code does not check its type.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(3)]
		public virtual extern bool ShowDialog([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] [System.Runtime.InteropServices.In] object iUnk);

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(-552)]
		public virtual extern void AboutBox();
	}

	[System.Runtime.InteropServices.ComSourceInterfaces("LDVPDLGSLib._DLDVPStorageViewEvents\0\0")]
	[System.Runtime.InteropServices.Guid("40C57BF5-CA86-11D1-B782-00A0C99C7131")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
	public partial class LDVPStorageViewClass : _DLDVPStorageView, LDVPStorageView, _DLDVPStorageViewEvents_Event
	{
		/// <summary>
		/// Unlike the bool-returning ShowDialog methods elsewhere, this one returns an int, and
		/// PreserveSig hands back the native value without translating it.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(15)]
		public virtual extern int ShowDialog([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] [System.Runtime.InteropServices.In] object iConfig);

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(-552)]
		public virtual extern void AboutBox();
	}

	/// <summary>
	/// Load and Store on this class each take one IUnknown argument and return bool, under dispatch
	/// ids 3 and 4.
	/// </summary>
	[System.Runtime.InteropServices.ComSourceInterfaces("LDVPDLGSLib._DLDVPCompressedEvents\0\0")]
	[System.Runtime.InteropServices.Guid("7F365837-F578-11D1-B7B2-00A0C99C7131")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
	public class LDVPCompressedClass : _DLDVPCompressed, LDVPCompressed, _DLDVPCompressedEvents_Event
	{
		/// <summary>
		/// Because of PreserveSig, a false or failing result is only returned to the caller and no
		/// exception is raised, so callers must check the value themselves.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(3)]
		public virtual extern bool Load([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] [System.Runtime.InteropServices.In] object iUnk);

		/// <summary>
		/// Takes the same kind of IUnknown argument as Load, and its result also comes back
		/// unconverted.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(4)]
		public virtual extern bool Store([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] [System.Runtime.InteropServices.In] object iUnk);

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(-552)]
		public virtual extern void AboutBox();
	}

	/// <summary>
	/// This class uses dispatch ids 2 and 3 for Load and Store, one lower than the compressed
	/// control uses, so the two cannot share a declaration.
	/// </summary>
	[System.Runtime.InteropServices.ComSourceInterfaces("LDVPDLGSLib._DLDVPScheduleEvents\0\0")]
	[System.Runtime.InteropServices.Guid("2E76B2C3-C603-11D1-826C-00A0C95C0756")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
	public class LDVPScheduleClass : _DLDVPSchedule, LDVPSchedule, _DLDVPScheduleEvents_Event
	{
		/// <summary>
		/// The argument is passed In only, so no object comes back through it; the bool result is
		/// the only output.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(2)]
		public virtual extern bool Load([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] [System.Runtime.InteropServices.In] object iUnk);

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(3)]
		public virtual extern bool Store([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] [System.Runtime.InteropServices.In] object iUnk);

		/// <summary>
		/// The show value is passed as a raw int and not a bool, so the control reads it as an
		/// integer.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(4)]
		public virtual extern void ShowEnableScanCheckBox(int show);

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(-552)]
		public virtual extern void AboutBox();
	}

	/// <summary>
	/// This class declares no Load, Store or ShowDialog; its members take no arguments and return
	/// nothing.
	/// </summary>
	[System.Runtime.InteropServices.ComSourceInterfaces("LDVPDLGSLib._DLDVPAboutDlgEvents\0\0")]
	[System.Runtime.InteropServices.Guid("ABBAB8BD-E4F1-11D1-A42C-00A0C9A243C6")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
	public class LDVPAboutDlgClass : _DLDVPAboutDlg, LDVPAboutDlg, _DLDVPAboutDlgEvents_Event
	{
		/// <summary>
		/// With PreserveSig and a void return, no failure from the native side reaches the caller.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(3)]
		public virtual extern void ShowAboutDialog();

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(4)]
		public virtual extern void HideSplashScreen();

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(5)]
		public virtual extern void ShowSplashScreen();

		/// <summary>
		/// This method uses the same standard about-box id as every other class in the library.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispId(-552)]
		public virtual extern void AboutBox();
	}
}

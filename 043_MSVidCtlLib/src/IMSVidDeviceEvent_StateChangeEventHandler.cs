using System.Reflection;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	/// <summary>
	/// Delegate for handling StateChange; not COM-visible, so it exists only for managed
	/// event wiring.
	/// </summary>
	[ComVisible(false)]
	public delegate void IMSVidDeviceEvent_StateChangeEventHandler([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice lpd, [In] int oldState, [In] int newState);

	/// <summary>
	/// Same signature as the first handler; the numeric suffix keeps each declaration's type name
	/// distinct.
	/// </summary>
	[ComVisible(false)]
	public delegate void IMSVidDeviceEvent_StateChangeEventHandler_2([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice lpd, [In] int oldState, [In] int newState);

	/// <summary>
	/// Third identical signature; a handler of one of these types cannot be assigned to another
	/// without conversion.
	/// </summary>
	[ComVisible(false)]
	public delegate void IMSVidDeviceEvent_StateChangeEventHandler_3([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice lpd, [In] int oldState, [In] int newState);
}

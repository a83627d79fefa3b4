/*
 * Declares COM interop types for a dialog object and its toolbar events. Calls on
 * CommonDialogClass go through runtime interop to the COM object, and ShowOpen returns its bool
 * result. DToolbarEvents_SinkHelper implements the dispatch-only event interface and forwards each
 * button index to the managed delegate stored in its public field.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace NUSRMGRLib
{
	#region ICommonDialog Interface

	[ComImport, Guid("A5064421-D541-11D4-9523-00B0D022CA64"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
	public interface ICommonDialog
	{
		[DispId(0x0a), MethodImpl(MethodImplOptions.InternalCall)]
		bool ShowOpen();
	}

	#endregion

	#region DToolbarEvents Interface

	/// <summary>
	/// Dispatch-only, so a source raises OnButtonClick through IDispatch Invoke with dispatch ID 1,
	/// and that ID, not the member order, picks the method.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	[System.Runtime.InteropServices.GuidAttribute("A5064427-D541-11D4-9523-00B0D022CA64")]
	[System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
	public interface DToolbarEvents 
	{
		[System.Runtime.InteropServices.DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void OnButtonClick([In] int buttonIndex);
	}

	#endregion

	#region DToolbarEvents Delegates

	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void DToolbarEvents_OnButtonClickEventHandler([In] int buttonIndex);

	#endregion

	#region DToolbarEvents_SinkHelper

	[ClassInterface(ClassInterfaceType.None)]
	public sealed class DToolbarEvents_SinkHelper : DToolbarEvents
	{
		public DToolbarEvents_OnButtonClickEventHandler m_OnButtonClickDelegate;
		public void OnButtonClick(int a) 
		{
			// A click that arrives before any handler is assigned is dropped instead of throwing a
			// null-reference error.
			if (m_OnButtonClickDelegate != null)
				m_OnButtonClickDelegate(a);
		}


		public int m_dwCookie;

		internal DToolbarEvents_SinkHelper() 
		{
			m_dwCookie = 0;
			m_OnButtonClickDelegate = null;
		}
	}

	#endregion

	#region CommonDialogClass
	[Guid("A5064422-D541-11D4-9523-00B0D022CA64")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ComImport()]
	public class CommonDialogClass : ICommonDialog, CommonDialog
	{
		#region Methods
		/// <summary>
		/// Dispatch ID 10 equals the 0x0a on ICommonDialog.ShowOpen, so both bind to the same COM
		/// member, and runtime interop supplies the body.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(10)]
		public extern virtual bool ShowOpen();
		#endregion
	}
	#endregion
}

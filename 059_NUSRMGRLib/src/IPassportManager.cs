/*
 * Imports a COM manager interface and its creatable coclass with two calls, showWizard and
 * showKeyManager, which each take an owner and return a bool. The runtime routes calls on
 * PassportManagerClass to the COM object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace NUSRMGRLib
{
	#region IPassportManager Interface

	[ComImport, Guid("A5064423-D541-11D4-9523-00B0D022CA64"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
	public interface IPassportManager
	{
		/// <summary>
		/// MarshalAs Struct sends the owner as a VARIANT, so any object can be passed, and null
		/// becomes an empty VARIANT.
		/// </summary>
		[DispId(0x0a), MethodImpl(MethodImplOptions.InternalCall)]
		bool showWizard([In, MarshalAs(UnmanagedType.Struct)] object varOwner);
		[DispId(0x0b), MethodImpl(MethodImplOptions.InternalCall)]
		bool showKeyManager([In, MarshalAs(UnmanagedType.Struct)] object varOwner);
	}

	#endregion

	#region PassportManagerClass

	[Guid("A5064424-D541-11D4-9523-00B0D022CA64"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport()]
	public class PassportManagerClass : IPassportManager, PassportManager
	{
		#region Methods
		/// <summary>
		/// IDs 10 and 11 match the 0x0a and 0x0b on IPassportManager, which keeps the class and the
		/// interface bound to the same members.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(10)]
		public extern virtual bool showWizard([In, MarshalAs(UnmanagedType.Struct)] object varOwner);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(11)]
		public extern virtual bool showKeyManager([In, MarshalAs(UnmanagedType.Struct)] object varOwner);
		#endregion

	}
	#endregion

}

/*
 * Managed declarations of COM interfaces for a video renderer device, which let .NET code drive
 * the native object through runtime interop. Every member is supplied by the runtime, so no logic
 * or state lives here. IMSVidVideoRenderer covers device identity, power, the overlay mixing
 * bitmap, source and clip rectangles, frame rate and frame capture, and IMSVidVideoRenderer2 adds
 * allocator hookup on top of it. A collection interface enumerates, adds and removes renderers,
 * and an event interface with a parameterless delegate covers state changes and the
 * overlay-unavailable notice.
 */
#pragma warning disable 1591

using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	/// <summary>
	/// The GUID binds this interface to the native one it is queried for. For a ComImport
	/// interface, the declaration order of members sets the vtable slot order, so moving, adding or
	/// removing members here shifts later calls onto the wrong native methods. DefaultMember makes
	/// Name the default property for late-bound callers.
	/// </summary>
	[ComImport]
	[Guid("37B03540-A4C8-11d2-B634-00C04F79498E")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[DefaultMember("Name")]
	public interface IMSVidVideoRenderer : IMSVidOutputDevice
	{
		/// <summary>
		/// Name is returned as a BSTR, which the marshaler turns into an ordinary managed string
		/// and then frees.
		/// </summary>
		[DispId(0)]
		string Name
		{
			[DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Status is an int whose meaning the native device defines; no value is interpreted on the
		/// managed side.
		/// </summary>
		[DispId(1)]
		int Status
		{
			[DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
		}

		/// <summary>
		/// The getter and setter share DispId 9, as every read-write property in this interface
		/// does, so late-bound access finds both accessors through one dispatch id.
		/// </summary>
		[DispId(9)]
		bool Power
		{
			[DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
			[DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In]
			set;
		}

		[DispId(23)]
		string Category
		{
			[DispId(23), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		[DispId(24)]
		string ClassID
		{
			[DispId(24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// _Category and _ClassID return raw Guid values next to the BSTR forms at DispIds 23 and
		/// 24. Their hidden and restricted flags keep them out of scripting clients' view.
		/// </summary>
		[DispId(25)]
		Guid _Category
		{
			[DispId(25), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
		}

		[DispId(26)]
		Guid _ClassID
		{
			[DispId(26), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
		}

		/// <summary>
		/// Compares against another device passed as a COM interface pointer; the bool result comes
		/// entirely from the native implementation.
		/// </summary>
		[DispId(144), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);

		/// <summary>
		/// The compositor class is exchanged here as a BSTR at DispId 134; the Guid-typed accessor
		/// pair below uses its own DispId, 133.
		/// </summary>
		[DispId(134)]
		string CustomCompositorClass
		{
			[DispId(134), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(134), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In, MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// This getter and the setter below form a hidden accessor pair at DispId 133, written as
		/// SpecialName methods and typed with Guid instead of string.
		/// </summary>
		[SpecialName, TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
		[DispId(133), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		Guid get__CustomCompositorClass();

		/// <summary>
		/// The Guid is passed by reference and marked In, so the native side receives a pointer to
		/// the caller's value.
		/// </summary>
		[DispId(133), SpecialName, TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set__CustomCompositorClass([In] ref Guid CompositorCLSID);

		/// <summary>
		/// A hidden, restricted read-write property that exchanges an IVMRImageCompositor interface
		/// pointer directly with the native object.
		/// </summary>
		[DispId(135)]
		IVMRImageCompositor _CustomCompositor
		{
			[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted), DispId(135), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
			[DispId(135), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In, MarshalAs(UnmanagedType.Interface)]
			set;
		}

		/// <summary>
		/// The bitmap is exchanged as an OLE picture object at DispId 136; the hidden pair at
		/// DispId 137 below uses other types.
		/// </summary>
		[DispId(136), ComAliasName("stdole.IPictureDisp")]
		stdole.IPictureDisp MixerBitmap
		{
			[DispId(136), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: ComAliasName("stdole.IPictureDisp"), MarshalAs(UnmanagedType.Interface)]
			get;
			[DispId(136), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")]
			set;
		}

		/// <summary>
		/// The getter and setter at DispId 137 are asymmetric: reading returns an IVMRMixerBitmap
		/// interface, while writing takes a _VMRALPHABITMAP structure by reference.
		/// </summary>
		[DispId(137), SpecialName, TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		IVMRMixerBitmap get__MixerBitmap();

		[SpecialName, TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
		[DispId(137), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set__MixerBitmap([In] ref _VMRALPHABITMAP MixerPicture);

		/// <summary>
		/// MSVidRect is marshaled as an interface, so getting and setting exchange COM object
		/// references rather than structs.
		/// </summary>
		[DispId(139)]
		MSVidRect MixerBitmapPositionRect
		{
			[DispId(139), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
			[DispId(139), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In, MarshalAs(UnmanagedType.Interface)]
			set;
		}

		/// <summary>
		/// Opacity is a plain int, and no range is enforced on the managed side.
		/// </summary>
		[DispId(138)]
		int MixerBitmapOpacity
		{
			[DispId(138), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
			[DispId(138), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In]
			set;
		}

		/// <summary>
		/// Supplies the picture, opacity and destination rectangle in one call, using the same
		/// types as MixerBitmap, MixerBitmapOpacity and MixerBitmapPositionRect.
		/// </summary>
		[DispId(140), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void SetupMixerBitmap(
			[In, ComAliasName("stdole.IPictureDisp"), MarshalAs(UnmanagedType.Interface)] stdole.IPictureDisp MixerPictureDisp,
			[In] int opacity,
			[In, MarshalAs(UnmanagedType.Interface)] MSVidRect rDest);

		/// <summary>
		/// ComAliasName records the type-library alias for SourceSizeList; it adds metadata only
		/// and does not change how the value is marshaled.
		/// </summary>
		[DispId(41), ComAliasName("MSVidCtlLib.SourceSizeList")]
		SourceSizeList SourceSize
		{
			[DispId(41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: ComAliasName("MSVidCtlLib.SourceSizeList")]
			get;
			[DispId(41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In, ComAliasName("MSVidCtlLib.SourceSizeList")]
			set;
		}

		/// <summary>
		/// OverScan is a plain int that passes unchanged between caller and native object.
		/// </summary>
		[DispId(5)]
		int OverScan
		{
			[DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
			[DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In]
			set;
		}

		/// <summary>
		/// AvailableSourceRect, MaxVidRect and MinVidRect are read-only rectangle objects, unlike
		/// ClippedSourceRect, which can also be assigned.
		/// </summary>
		[DispId(33)]
		MSVidRect AvailableSourceRect
		{
			[DispId(33), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(159)]
		MSVidRect MaxVidRect
		{
			[DispId(159), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(160)]
		MSVidRect MinVidRect
		{
			[DispId(160), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
		}

		[DispId(32)]
		MSVidRect ClippedSourceRect
		{
			[DispId(32), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
			[DispId(32), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In, MarshalAs(UnmanagedType.Interface)]
			set;
		}

		/// <summary>
		/// In COM interface calls, bool marshals by default as VARIANT_BOOL; this applies to
		/// UsingOverlay, DecimateInput and the other bool members here.
		/// </summary>
		[DispId(141)]
		bool UsingOverlay
		{
			[DispId(141), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
			[DispId(141), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In]
			set;
		}

		/// <summary>
		/// Capture returns an IPictureDisp interface reference produced by the native object.
		/// </summary>
		[DispId(161), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: ComAliasName("stdole.IPictureDisp"), MarshalAs(UnmanagedType.Interface)]
		stdole.IPictureDisp Capture();

		/// <summary>
		/// The frame rate is exposed as an int and has no setter.
		/// </summary>
		[DispId(80)]
		int FramesPerSecond
		{
			[DispId(80), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
		}

		[DispId(162)]
		bool DecimateInput
		{
			[DispId(162), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			get;
			[DispId(162), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[param: In]
			set;
		}
	}

	/// <summary>
	/// This derived interface has its own GUID and redeclares several base members with new at the
	/// same DispIds. Because slot order follows declaration order, those redeclarations have to
	/// stay ahead of SetAllocator and _SetAllocator.
	/// </summary>
	[ComImport, Guid("6bdd5c1e-2810-4159-94bc-05511ae8549b"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[DefaultMember("Name")]
	public interface IMSVidVideoRenderer2 : IMSVidVideoRenderer
	{
		[DispId(144), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);

		[DispId(133), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted), SpecialName]
		new Guid get__CustomCompositorClass();

		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted), SpecialName, DispId(133), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void set__CustomCompositorClass([In] ref Guid CompositorCLSID);

		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted), DispId(137), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		new IVMRMixerBitmap get__MixerBitmap();

		[SpecialName, DispId(137), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void set__MixerBitmap([In] ref _VMRALPHABITMAP MixerPicture);

		[DispId(140), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void SetupMixerBitmap([In, ComAliasName("stdole.IPictureDisp"), MarshalAs(UnmanagedType.Interface)] stdole.IPictureDisp MixerPictureDisp,
			[In] int opacity,
			[In, MarshalAs(UnmanagedType.Interface)] MSVidRect rDest);

		[DispId(161), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")]
		new stdole.IPictureDisp Capture();

		/// <summary>
		/// AllocPresent is typed object and marshaled as IUnknown, so any COM object can be passed.
		/// Id is optional, and a C# caller who omits it sends -1.
		/// </summary>
		[DispId(166), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void SetAllocator(
			[In, MarshalAs(UnmanagedType.IUnknown)] object AllocPresent,
			[In] int Id = -1);

		/// <summary>
		/// A hidden, restricted counterpart of SetAllocator, typed to IVMRSurfaceAllocator, with
		/// the same optional Id default.
		/// </summary>
		[DispId(167), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
		void _SetAllocator([In, MarshalAs(UnmanagedType.Interface)] IVMRSurfaceAllocator AllocPresent, [In] int Id = -1);
	}

	/// <summary>
	/// A collection of renderers; inheriting IEnumerable lets foreach run over it.
	/// </summary>
	[ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("C5702CD3-9B79-11d3-B654-00C04F79498E")]
	public interface IMSVidVideoRendererDevices : IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard new-enumerator id. The custom marshaler wraps the native
		/// IEnumVARIANT as a managed IEnumerator, so elements arrive as object and need casting.
		/// </summary>
		[DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
		[return:
			MarshalAs(UnmanagedType.CustomMarshaler,
				MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		/// <summary>
		/// Add takes a renderer as a COM interface pointer.
		/// </summary>
		[DispId(-553), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Add([In, MarshalAs(UnmanagedType.Interface)] IMSVidVideoRenderer pDB);

		/// <summary>
		/// Remove takes its argument marshaled as a VARIANT, so the native collection decides which
		/// kinds of value it accepts.
		/// </summary>
		[DispId(-555), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Remove([In, MarshalAs(UnmanagedType.Struct)] object v);
	}

	/// <summary>
	/// An event interface whose default member is StateChange; it redeclares StateChange with new
	/// and adds OverlayUnavailable.
	/// </summary>
	[ComImport, Guid("37B03545-A4C8-11d2-B634-00C04F79498E")]
	[DefaultMember("StateChange"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDispatchable)]
	public interface IMSVidVideoRendererEvent : IMSVidOutputDeviceEvent
	{
		/// <summary>
		/// oldState and newState are ints passed along with the device reference, and their values
		/// come from the native source.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void StateChange(
			[In, MarshalAs(UnmanagedType.Interface)] MSVidDevice lpd,
			[In] int oldState,
			[In] int newState);

		/// <summary>
		/// A parameterless notification whose signature matches the delegate below.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void OverlayUnavailable();
	}

	/// <summary>
	/// ComVisible(false) keeps this delegate out of any exported type library; its void,
	/// parameterless shape matches OverlayUnavailable.
	/// </summary>
	[ComVisible(false)]
	public delegate void IMSVidVideoRendererEvent_OverlayUnavailableEventHandler();
}

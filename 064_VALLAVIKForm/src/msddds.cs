/*
 * Declares the managed interop types for a COM control library, so .NET code can create these COM
 * objects and call them. No member here has a managed body: each extern member or interface method
 * is forwarded by the runtime to the COM object, matched by its DispId. The events on ControlClass
 * get their calls from the ControlEvents source interface, and the four delegate types give the
 * handler signature for each of those callbacks. Controls describes a dispatch collection that
 * hands out Control objects. DataObjectClass wraps a COM data object for text, clipboard and drag
 * operations.
 */
namespace VALLAVIKForm
{
	using System.Runtime.InteropServices;
	using System;
	using System.Collections;

	/// <summary>
	///    Wrapper Proxy for COM Component libmsddds type library
	///  located at C:\program files\DataDynamics\ActiveReports\Predefin\VALLAVIK.DLL	/// </summary>
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("909E0AE0-16DC-11CE-9E98-00AA00574A4F")]
	[ComSourceInterfaces("VALLAVIKForm.ControlEvents\0\0")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class ControlClass :IControl, Control, ControlEvents_Event
	{
		/// <summary>
		/// These events have no managed body. Through ComSourceInterfaces the runtime ties each one
		/// to the ControlEvents callback of the same name, so handlers run when the COM object
		/// fires that callback.
		/// </summary>
		public virtual extern event ControlEvents_EnterEventHandler Enter;
		public virtual extern event ControlEvents_ExitEventHandler Exit;
		public virtual extern event ControlEvents_BeforeUpdateEventHandler BeforeUpdate;
		public virtual extern event ControlEvents_AfterUpdateEventHandler AfterUpdate;

		/// <summary>
		/// Each _Set/_Get pair works on one int value. Getters return it through an out parameter,
		/// not a return value. The DispId is the only thing matching a member to the COM side, so
		/// changing it sends the call to a different member or makes it fail.
		/// </summary>
		[DispId(0x60020008)]
		public virtual extern void _SetHeight([In] int Height);
		[DispId(0x60020009)]
		public virtual extern void _GetHeight(out int Height);
		[DispId(0x60020011)]
		public virtual extern void _SetLeft([In] int Left);
		[DispId(0x60020012)]
		public virtual extern void _GetLeft(out int Left);
		/// <summary>
		/// The Old* values have getters only, so managed code can read them but cannot set them
		/// here.
		/// </summary>
		[DispId(0x60020017)]
		public virtual extern void _GetOldHeight(out int OldHeight);
		[DispId(0x60020019)]
		public virtual extern void _GetOldLeft(out int OldLeft);
		[DispId(0x6002001b)]
		public virtual extern void _GetOldTop(out int OldTop);
		[DispId(0x6002001d)]
		public virtual extern void _GetOldWidth(out int OldWidth);
		[DispId(0x6002002b)]
		public virtual extern void _SetTop([In] int Top);
		[DispId(0x6002002c)]
		public virtual extern void _GetTop(out int Top);
		/// <summary>
		/// BoundValue is declared twice: once as this public property and once as explicit IControl
		/// get_/set_ methods. Both use the same DispId and marshal the value as a VARIANT, so they
		/// reach the same COM member.
		/// </summary>
		[DispId(-2147385328)]
		public virtual extern object BoundValue
		{
			[DispId(-2147385328), TypeLibFunc((short) 0x54)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
			[DispId(-2147385328), TypeLibFunc((short) 0x54)]
			[param: MarshalAs(UnmanagedType.Struct)]
			set;
		}
		/// <summary>
		/// The explicit IControl setter takes the value by ref, unlike the property setter.
		/// </summary>
		[DispId(-2147385328), TypeLibFunc((short) 0x54)]
		extern void IControl.set_BoundValue([In, MarshalAs(UnmanagedType.Struct)] ref object BoundValue);
		[DispId(-2147385328), TypeLibFunc((short) 0x54)]
		[return: MarshalAs(UnmanagedType.Struct)]
		extern object IControl.get_BoundValue();

		[DispId(0x60020033)]
		public virtual extern void _SetWidth([In] int Width);
		[DispId(0x60020034)]
		public virtual extern void _GetWidth(out int Width);
		[DispId(0x6002003b)]
		public virtual extern void _SetIsGroupControl([In] bool IsGroupControl);
		[DispId(0x6002003c)]
		public virtual extern void _GetIsGroupControl(out bool IsGroupControl);
		[DispId(0x6002003d)]
		public virtual extern void _SetGroupControl([In, MarshalAs(UnmanagedType.Interface)] Control GroupControl);
		[DispId(0x6002003e)]
		public virtual extern void _GetGroupControl([MarshalAs(UnmanagedType.Interface)] out Control GroupControl);
		/// <summary>
		/// Both results come back as plain ints through out parameters; no managed objects are
		/// built from them.
		/// </summary>
		[DispId(-2147385081), TypeLibFunc((short) 0x40)]
		public virtual extern void GetGroupControls(out int pppIControlsInGroup, out int pCount);
		/// <summary>
		/// Every argument is an optional VARIANT, so callers can pass only some of them. For a
		/// plain four-int move, use _Move instead.
		/// </summary>
		[DispId(-2147385088)]
		public virtual extern void Move([In, Optional, MarshalAs(UnmanagedType.Struct)] object Left, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Width, [Optional, MarshalAs(UnmanagedType.Struct), In] object Height, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Layout);
		[DispId(-2147385083)]
		public virtual extern void ZOrder([In, Optional, MarshalAs(UnmanagedType.Struct)] object zPosition);
		[TypeLibFunc((short) 0x40), DispId(-2147385086)]
		public virtual extern void Select([In] bool SelectInGroup);
		[DispId(-2147385085)]
		public virtual extern void SetFocus();
		/// <summary>
		/// varMsg is passed as a VARIANT, and eAction chooses the selection action from the
		/// fmSelectAction values.
		/// </summary>
		[DispId(0x60020044)]
		public virtual extern void _SetSelectWithMsg([In] bool fSelect, [MarshalAs(UnmanagedType.Struct), In] object varMsg, [In] fmSelectAction eAction);
		/// <summary>
		/// The window handle and the ID come back as direct int return values, unlike the
		/// out-parameter getters above.
		/// </summary>
		[DispId(0x60020045)]
		public virtual extern int _GethWnd();
		[DispId(0x60020046)]
		public virtual extern int _GetID();
		[DispId(0x60020047)]
		public virtual extern void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);
		[DispId(0x60020048)]
		public virtual extern void _ZOrder([In] fmZOrder zPosition);
		[DispId(0x60020049)]
		public virtual extern void OnDiagramObjPropertyChange([In] int dispid);
		[DispId(-2147385082)]
		public virtual extern void Invalidate();
	}

	/// <summary>
	/// ControlEvents is a dispatch-only source interface. PreserveSig leaves each call's raw result
	/// untranslated, so the runtime never turns it into an exception. Exit and BeforeUpdate pass
	/// Cancel as an interface object, not a bool, so a handler works on the caller's object and not
	/// on a copy.
	/// </summary>
	[ComImport, Guid("E205BECB-692D-11D2-8D1B-006008319779"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden)]
	public interface ControlEvents
	{
		[PreserveSig]
		[DispId(-2147384830)]
		void Enter();
		[PreserveSig]
		[DispId(-2147384829)]
		void Exit([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel);
		[PreserveSig]
		[DispId(-2147384831)]
		void BeforeUpdate([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel);
		[PreserveSig]
		[DispId(-2147384832)]
		void AfterUpdate();
	}

	/// <summary>
	/// Each delegate copies one ControlEvents method's signature, marshaling included.
	/// ComVisible(false) keeps the delegate types themselves hidden from COM.
	/// </summary>
	[ComVisible(false)]
	public delegate void ControlEvents_AfterUpdateEventHandler();

	[ComVisible(false)]
	public delegate void ControlEvents_BeforeUpdateEventHandler([In, MarshalAs(UnmanagedType.Interface)]ReturnBoolean Cancel);

	[ComVisible(false)]
	public delegate void ControlEvents_EnterEventHandler();

	[ComVisible(false)]
	public delegate void ControlEvents_ExitEventHandler([MarshalAs(UnmanagedType.Interface), In]ReturnBoolean Cancel);

	/// <summary>
	/// Controls is a dual interface. DefaultMember("Item") makes Item the default member, so
	/// languages that use default members can index the collection.
	/// </summary>
	[ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), Guid("E205BEC7-692D-11D2-8D1B-006008319779")]
	[System.Reflection.DefaultMemberAttribute("Item")]
	public interface Controls : System.Collections.IEnumerable
	{
		[DispId(60)] int Count { [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable), DispId(60)] get; }

		/// <summary>
		/// The custom marshaler turns the enumerator that COM returns into a
		/// System.Collections.IEnumerator, so foreach over a Controls works.
		/// </summary>
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator(); 

		/// <summary>
		/// Item takes any VARIANT as its key and returns an IDispatch object. _GetItemByIndex,
		/// _GetItemByName and _GetItemByID are typed forms of the same lookup that return Control.
		/// </summary>
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object Item([In, MarshalAs(UnmanagedType.Struct)] object varg);
		[DispId(62)]
		void Clear();
		/// <summary>
		/// This _Move takes int offsets, while Move takes floats. They are separate COM members
		/// with different DispIds.
		/// </summary>
		[DispId(0x60020004)]
		void _Move([In] int cx, [In] int cy);
		[TypeLibFunc((short)0x40), DispId(65)]
		void SelectAll();
		/// <summary>
		/// The class id is passed by reference as a single int.
		/// </summary>
		[DispId(0x60020006)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Control _AddByClass([In] ref int clsid);
		[TypeLibFunc((short)0x40), DispId(0x60020007)]
		void AlignToGrid();
		[TypeLibFunc((short)0x40), DispId(0x60020008)]
		void BringForward();
		[TypeLibFunc((short)0x40), DispId(0x60020009)]
		void BringToFront();
		[TypeLibFunc((short)0x40), DispId(0x6002000a)]
		void Copy();
		[TypeLibFunc((short)0x40), DispId(0x6002000b)]
		void Cut();
		[DispId(0x6002000c)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		object Enum();
		[DispId(0x6002000d)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Control _GetItemByIndex([In] int lIndex);
		[DispId(0x6002000e)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Control _GetItemByName([In, MarshalAs(UnmanagedType.BStr)] string pstr);
		[DispId(0x6002000f)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Control _GetItemByID([In] int ID);
		[DispId(0x60020010)]
		void SendBackward();
		[DispId(0x60020011)]
		void SendToBack();
		[DispId(63)]
		void Move([In] float cx, [In] float cy);
		/// <summary>
		/// Add creates a control from a ProgID string. Name and Visible are optional VARIANTs, and
		/// the new object comes back as a Control.
		/// </summary>
		[DispId(66)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Control Add([In, MarshalAs(UnmanagedType.BStr)] string bstrProgID, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Name, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Visible);
		/// <summary>
		/// Remove takes the same kind of VARIANT key as Item.
		/// </summary>
		[DispId(67)]
		void Remove([In, MarshalAs(UnmanagedType.Struct)] object varg);
	}

	/// <summary>
	///    Wrapper Proxy for COM Component libmsddds type library
	///  located at C:\program files\DataDynamics\ActiveReports\Predefin\VALLAVIK.DLL	/// </summary>

	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("1C3B4210-F441-11CE-B9EA-00AA006B1A69")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class DataObjectClass :  IDataAutoWrapper, DataObject
	{
		/// <summary>
		/// DataObjectClass forwards every call to the COM data object by DispId. Format is an
		/// optional VARIANT for GetText, SetText and StartDrag. Text set here stays in the object
		/// until PutInClipboard copies it out, and GetFromClipboard loads it back. StartDrag
		/// returns the resulting fmDropEffect.
		/// </summary>
		[DispId(0x60020000)]
		public virtual extern void Clear();
		[DispId(0x60020001)]
		public virtual extern bool GetFormat([In, MarshalAs(UnmanagedType.Struct)] object Format);
		[DispId(0x60020002)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetText([Optional, In, MarshalAs(UnmanagedType.Struct)] object Format);
		[DispId(0x60020003)]
		public virtual extern void SetText([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, MarshalAs(UnmanagedType.Struct), Optional] object Format);
		[DispId(0x60020004)]
		public virtual extern void PutInClipboard();
		[DispId(0x60020005)]
		public virtual extern void GetFromClipboard();
		[DispId(0x60020006)]
		public virtual extern fmDropEffect StartDrag([In, MarshalAs(UnmanagedType.Struct), Optional] object OKEffect);
	}
}

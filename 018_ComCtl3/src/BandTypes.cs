/*
 * Declares the managed COM interop surface for a coolbar control and its bands: two band
 * interfaces, a band style enum, the Bands collection interface and its wrapper class, a property
 * page wrapper and the control wrapper. No member has a managed body. Each is marked InternalCall,
 * so the runtime forwards the call to the COM object identified by the Guid, matching members by
 * DispId for late binding and by declaration order for vtable calls through these interfaces.
 * Colors travel as uint under the OLE_COLOR alias, strings as BSTR and loosely typed values as
 * VARIANT. Bands are reached through the collection's indexer or its enumerator, which a custom
 * marshaler adapts so that foreach works.
 */
namespace ComCtl3 {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>Color and picture settings shared by bands.</summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("38911D9C-E448-11D0-84A3-00DD01104159")]
    public interface _BandProperties {
        /// <summary>
        /// The value is a raw 32-bit OLE_COLOR, not a System.Drawing.Color, so callers convert it
        /// themselves, for example with ColorTranslator.ToOle and FromOle. Getter and setter repeat
        /// the property's DispId, so late-bound callers see a single property with a get and a put.
        /// </summary>
        [DispId(1745027076)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor {
            // InternalCall with no body means the runtime supplies the call through COM. Because
            // this interface is called through its vtable in declaration order, reordering members
            // or their accessors would send calls to the wrong slots.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027076)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            // The In-only parameter means the value only flows to the object; nothing is copied
            // back to the caller.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027076)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// Follows the same pattern as BackColor. The attribute order differs here, but that has no
        /// effect on marshaling.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(1745027075)]
        uint ForeColor {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027075)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027075)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// Marshaled as an interface pointer in both directions, so the caller passes or receives a
        /// stdole picture object rather than a VARIANT. A null reference goes across as a null
        /// pointer.
        /// </summary>
        [DispId(1745027074)]
        stdole.StdPicture Picture {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027074)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027074)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        /// <summary>
        /// This is the OLE_COLOR used for the highlight side of embossing. It has its own DispId,
        /// distinct from the EmbossHighlight member of _Band.
        /// </summary>
        [DispId(1745027073)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint EmbossHighlight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027073)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027073)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// This is the OLE_COLOR counterpart used for the shadow side of embossing. The same uint
        /// conversion rules apply as for BackColor.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(1745027072)]
        uint EmbossShadow {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027072)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027072)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
    }

    /// <summary>Enum BandStyleConstants</summary>
    [Guid("38911D89-E448-11D0-84A3-00DD01104159")]
    public enum BandStyleConstants : int {
        
        /// <summary>cc3BandNormal</summary>
        cc3BandNormal = 0,
        
        /// <summary>cc3BandFixedSize</summary>
        cc3BandFixedSize = 1,
    }

    /// <summary>Default interface of a band.</summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("38911D87-E448-11D0-84A3-00DD01104159")]
    public interface _Band {
        /// <summary>
        /// Repeats the color members of _BandProperties but with separate DispIds. The two
        /// interfaces are unrelated by inheritance, so each id must match its own interface's type
        /// library entry.
        /// </summary>
        [DispId(1745027108)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027108)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027108)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(1745027107)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ForeColor {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027107)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027107)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// A BSTR in both directions. The marshaler converts the managed string on set and
        /// allocates a new managed string on get.
        /// </summary>
        [DispId(1745027106)]
        string Caption {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027106)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027106)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// Marshaled as a VARIANT, so any value a VARIANT can hold, such as a number or a string,
        /// reaches the object unchanged. Add supplies a 2-byte integer zero for this parameter when
        /// it is omitted.
        /// </summary>
        [DispId(1745027105)]
        object Image {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027105)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            // The Picture accessors declared next are plain methods rather than a property because
            // their types differ: the setter takes a StdPicture interface while the getter returns
            // a VARIANT as object. SpecialName keeps their COM accessor names.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027105)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
        /// <summary>Sets the band picture.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027104)]
        void set_Picture([In] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p0);
        
        /// <summary>Returns the band picture.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027104)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Picture();
        /// <summary>
        /// Only a getter is declared, so assigning Position does not compile; the object alone
        /// determines the value.
        /// </summary>
        [DispId(1745027103)]
        int Position {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027103)]
            get;
        }
        /// <summary>
        /// Read-only, like Position. It returns an int that can be passed back, boxed, to the
        /// collection's indexer or Remove.
        /// </summary>
        [DispId(1745027102)]
        int Index {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027102)]
            get;
        }
        /// <summary>
        /// Key is read and written as a BSTR, unlike Index. The collection's indexer and Remove
        /// accept a VARIANT, so either an int or a string can be passed to them.
        /// </summary>
        [DispId(1745027101)]
        string Key {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027101)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027101)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        /// <summary>
        /// No MarshalAs is given, so COM interop's default applies and the bool goes across as a
        /// 2-byte VARIANT_BOOL, where true is -1.
        /// </summary>
        [DispId(1745027100)]
        bool NewRow {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027100)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027100)]
            [param: In]
            set;
        }
        /// <summary>
        /// This uses the same default VARIANT_BOOL marshaling as NewRow. Add's Visible parameter
        /// defaults to true when omitted.
        /// </summary>
        [DispId(1745027099)]
        bool Visible {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027099)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027099)]
            [param: In]
            set;
        }
        /// <summary>
        /// The enum is passed as its underlying 32-bit int. C# lets any int be cast to it, and such
        /// values are passed on unchanged alongside the declared 0 and 1.
        /// </summary>
        [DispId(1745027098)]
        BandStyleConstants Style {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027098)]
            get;
            // set_Tag, declared next, takes its value by ref with In and Out, so callers must pass
            // a variable and any change the object makes is marshaled back into it. get_Tag
            // returns the VARIANT as object.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027098)]
            [param: In]
            set;
        }
        /// <summary>Sets the band tag.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027097)]
        void set_Tag([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object p0);
        
        /// <summary>Returns the band tag.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027097)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Tag();
        /// <summary>
        /// Another VARIANT_BOOL by default; no MarshalAs attribute is applied here.
        /// </summary>
        [DispId(1745027096)]
        bool AllowVertical {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027096)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027096)]
            [param: In]
            set;
        }
        /// <summary>
        /// A single-precision float, passed by value. MinHeight and Width below use the same type.
        /// </summary>
        [DispId(1745027095)]
        float MinWidth {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027095)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027095)]
            [param: In]
            set;
        }
        /// <summary>
        /// Like MinWidth, this is a float passed by value in both directions.
        /// </summary>
        [DispId(1745027094)]
        float MinHeight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027094)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027094)]
            [param: In]
            set;
        }
        /// <summary>
        /// Width has both accessors, while Height below exposes only a getter.
        /// </summary>
        [DispId(1745027093)]
        float Width {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027093)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027093)]
            [param: In]
            set;
        }
        /// <summary>
        /// Marshaled as IDispatch in both directions, so the assigned object must expose IDispatch
        /// to COM. Add's Child parameter instead goes across as a VARIANT, with IDispatchConstant
        /// supplying its default when it is omitted.
        /// </summary>
        [DispId(1745027092)]
        object Child {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027092)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027092)]
            [param: In]
            [param: MarshalAs(UnmanagedType.IDispatch)]
            set;
        }
        /// <summary>
        /// Read-only, unlike Width and MinHeight, so the object alone determines this value.
        /// </summary>
        [DispId(1745027091)]
        float Height {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027091)]
            get;
        }
        /// <summary>
        /// Carries default VARIANT_BOOL marshaling, with no MarshalAs attribute applied.
        /// </summary>
        [DispId(1745027090)]
        bool FixedBackground {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027090)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027090)]
            [param: In]
            set;
        }
        /// <summary>
        /// Another flag with default VARIANT_BOOL marshaling. It is stored on the band alongside
        /// the two emboss colors that follow.
        /// </summary>
        [DispId(1745027089)]
        bool EmbossPicture {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027089)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027089)]
            [param: In]
            set;
        }
        /// <summary>
        /// This is the band-level OLE_COLOR, held under its own DispId rather than the one used by
        /// _BandProperties.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(1745027088)]
        uint EmbossHighlight {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027088)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027088)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// The attribute order is swapped relative to EmbossHighlight, but marshaling is
        /// unaffected; the value is still a uint OLE_COLOR.
        /// </summary>
        [DispId(1745027087)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint EmbossShadow {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027087)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027087)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// A per-band flag exposed as a VARIANT_BOOL by default.
        /// </summary>
        [DispId(1745027086)]
        bool UseCoolbarPicture {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027086)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027086)]
            [param: In]
            set;
        }
        /// <summary>
        /// A per-band flag with the same VARIANT_BOOL marshaling as UseCoolbarPicture.
        /// </summary>
        [DispId(1745027085)]
        bool UseCoolbarColors {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027085)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027085)]
            [param: In]
            set;
        }
    }

    /// <summary>Wrapper class for instances of the Bands collection.</summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("5522DAFA-06D6-11D2-8D70-00A0C98B28E2")]
    public partial class BandsClass : _Bands, Bands, System.Collections.IEnumerable 
    {
        /// <summary>Adds a band to the collection.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809355)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Band Add([In] [Optional] [DefaultParameterValue(-1)] int Index, [In] [Optional] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] string Key, [In] [Optional] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] string Caption, [In] [Optional] [DefaultParameterValue((short)0)] [MarshalAs(UnmanagedType.Struct)] object Image, [In] [Optional] [DefaultParameterValue(false)] bool NewRow, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] [IDispatchConstant] object Child, [In] bool Visible = true);
        
        /// <summary>Removes a band from the collection.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809356)]
        public virtual extern void Remove([In] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        /// <summary>Removes all bands from the collection.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809357)]
        public virtual extern void Clear();
        
        /// <summary>Returns an enumerator over the bands.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }

    /// <summary>Wrapper class for instances of the band property page.</summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("38911D90-E448-11D0-84A3-00DD01104159")]
    public partial class BandsPageClass : _BandsPage, BandsPage 
    {
        /// <summary>Calls CoolBarProp::CoolbarPropertyChanged</summary>
        /// <param name="sPropertyName">Ref string parameter</param>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809344)]
        public virtual extern void CoolbarPropertyChanged([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string sPropertyName);
    }

    /// <summary>Default interface of the Bands collection.</summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("38911D8A-E448-11D0-84A3-00DD01104159")]
    public interface _Bands : System.Collections.IEnumerable {
        /// <summary>Adds a band to the collection.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809355)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Band Add([In] [Optional] [DefaultParameterValue(-1)] int Index, [In] [Optional] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] string Key, [In] [Optional] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] string Caption, [In] [Optional] [DefaultParameterValue((short)0)] [MarshalAs(UnmanagedType.Struct)] object Image, [In] [Optional] [DefaultParameterValue(false)] bool NewRow, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] [IDispatchConstant] object Child, [In] bool Visible = true);
        /// <summary>Removes a band from the collection.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809356)]
        void Remove([In] [MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>Removes all bands from the collection.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809357)]
        void Clear();
        /// <summary>Returns the band referenced by the index or key.</summary>
        [DispId(0)]
        Band this[[In] [MarshalAs(UnmanagedType.Struct)] object Index] {
            // DispId 0 makes this the collection's default member for late-bound callers. The
            // index is marshaled as a VARIANT, so at the interop level a boxed int or a string is
            // accepted, and the same form is used by Remove.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(0)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>Returns the number of elements in the collection object.</summary>
        [DispId(1745027082)]
        int Count {
            // Read-only. The value is fetched from the COM object on each access, not cached by
            // the wrapper.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1745027082)]
            get;
        }
        /// <summary>Returns an enumerator over the bands.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
    }

    /// <summary>Wrapper class for instances of the CoolBar control.</summary>
    [ComImport()]
    [Guid("38911D92-E448-11D0-84A3-00DD01104159")]
    [TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed)]
    [ComSourceInterfaces("ComCtl3.__CoolBar\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    public partial class CoolBarClass : _CoolBar, CoolBar, __CoolBar_Event 
    {
        /// <summary>Calls CoolBar::OLEDrag.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809364)]
        public virtual extern void OLEDrag();
        
        /// <summary>Calls CoolBar::Refresh.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-550)]
        public virtual extern void Refresh();
        
        /// <summary>Calls CoolBar::AboutBox.</summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(-552)]
        public virtual extern void AboutBox();
    }
}

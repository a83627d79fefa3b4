/*
 * Declares four COM-imported classes whose methods have no managed body: each `extern` member with
 * `MethodCodeType.Runtime` is carried out by the runtime, which forwards the call to the
 * underlying COM object through the interfaces the class implements. All four classes expose the
 * same fourteen shared members at dispatch IDs 0x60030000 through 0x6003000d, in the same order.
 * Three of them add members numbered from 0x60038000 upward, while `DAPairClass` adds none. The
 * `MarshalAs` attributes fix the wire format: strings as BSTR, doubles as 8-byte floats, ints as
 * 4-byte ints, bools as VARIANT_BOOL and object references as COM interface pointers. Many members
 * return `DABehavior` or another interface, so a caller gets back further COM objects that it can
 * pass into later calls.
 */
namespace DirectAnimation
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// `ComImport` with a `Guid` means that `new DAMontageClass()` asks COM to create the object
    /// registered under that class ID rather than running a managed constructor.
    /// `ClassInterfaceType.None` means no class interface is generated, so callers reach the object
    /// through `IDAMontage` or `DAMontage`. `FCanCreate` marks the class in the type library as
    /// creatable. A `ComImport` class like this holds no managed fields, so all state lives in the
    /// COM object.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("C46C1BD6-3C52-11D0-9200-848C1D000000")]
    public class DAMontageClass : IDAMontage, DAMontage
    {
        /// <summary>
        /// The COM side returns a BSTR, which the marshaler turns into a managed string. The same
        /// dispatch ID opens the shared block in every class here, so a late-bound call by ID
        /// reaches the matching member on any of the four.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetClassName();
        /// <summary>
        /// `toBvr` crosses as a COM interface pointer, and `In` marks it as input only, so nothing
        /// is marshaled back into the argument after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030001)]
        public virtual extern void Init([MarshalAs(UnmanagedType.Interface), In] DABehavior toBvr);
        /// <summary>
        /// `relativeImportance` is passed as an 8-byte float with no managed range check. Any
        /// double, including NaN or a negative value, reaches the COM object unchanged, and
        /// whatever it rejects surfaces as a COMException.
        /// </summary>
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Importance([MarshalAs(UnmanagedType.R8), In] double relativeImportance);
        /// <summary>
        /// Takes no arguments and hands back an interface pointer that the runtime wraps as a
        /// `DABehavior`. Any checking or work happens entirely on the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RunOnce();
        /// <summary>
        /// `xform` is another COM number object, not a plain double, so the caller must first
        /// obtain a `DANumber`, for example from one of the classes below.
        /// </summary>
        [DispId(0x60030004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SubstituteTime([MarshalAs(UnmanagedType.Interface), In] DANumber xform);
        /// <summary>
        /// The parameter shares the method's name, which C# allows; inside the declaration it
        /// refers only to the argument.
        /// </summary>
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SwitchTo([MarshalAs(UnmanagedType.Interface), In] DABehavior SwitchTo);
        /// <summary>
        /// Takes the plain-double form of the switch value, marshaled as R8, alongside the behavior
        /// form above and the string form below. All three differ only in how the value crosses to
        /// COM.
        /// </summary>
        [DispId(0x60030006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SwitchToNumber([MarshalAs(UnmanagedType.R8), In] double numToSwitchTo);
        /// <summary>
        /// `strToSwitchTo` is marshaled as a BSTR, which is allocated for the call and freed by the
        /// marshaler afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030007)]
        public virtual extern void SwitchToString([MarshalAs(UnmanagedType.BStr), In] string strToSwitchTo);
        /// <summary>
        /// `notifier` is any object that implements `IDABvrHook`. A managed implementation is
        /// passed as a COM-callable wrapper, so the COM object can call back into managed code
        /// through it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Hook([MarshalAs(UnmanagedType.Interface), In] IDABvrHook notifier);
        /// <summary>
        /// Takes a fixed length as a double, while `DurationAnim` below takes a `DANumber` object.
        /// A caller picks this overload for a constant and the other for a value that comes from
        /// another COM number object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Duration([MarshalAs(UnmanagedType.R8), In] double Duration);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior DurationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        /// <summary>
        /// `count` is sent as a 4-byte signed int with no managed validation, so zero or negative
        /// counts go straight to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Repeat([In, MarshalAs(UnmanagedType.I4)] int count);
        [DispId(0x6003000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RepeatForever();
        /// <summary>
        /// `bBlock` travels as VARIANT_BOOL, where true is -1 and false is 0. The return value has
        /// no `MarshalAs` and so takes the default bool marshaling.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000d)]
        public virtual extern bool IsReady([MarshalAs(UnmanagedType.VariantBool), In] bool bBlock);
        /// <summary>
        /// The first montage-specific member, numbered 0x60038000 and placed after the shared
        /// block. It returns an `IDAImage` interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60038000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage Render();
    }

    /// <summary>
    /// A creatable COM class like the montage class above, with the same fourteen shared members
    /// plus four number-specific ones at 0x60038000 through 0x60038003.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("9CDE7341-3C20-11D0-A330-00AA00B92C03"), ComImport]
    public class DANumberClass : IDANumber, DANumber
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetClassName();
        [DispId(0x60030001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Init([MarshalAs(UnmanagedType.Interface), In] DABehavior toBvr);
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Importance([MarshalAs(UnmanagedType.R8), In] double relativeImportance);
        [DispId(0x60030003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RunOnce();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030005)]
        public virtual extern void SwitchTo([MarshalAs(UnmanagedType.Interface), In] DABehavior SwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030006)]
        public virtual extern void SwitchToNumber([In, MarshalAs(UnmanagedType.R8)] double numToSwitchTo);
        [DispId(0x60030007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SwitchToString([MarshalAs(UnmanagedType.BStr), In] string strToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Hook([MarshalAs(UnmanagedType.Interface), In] IDABvrHook notifier);
        [DispId(0x60030009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Duration([In, MarshalAs(UnmanagedType.R8)] double Duration);
        [DispId(0x6003000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior DurationAnim([MarshalAs(UnmanagedType.Interface), In] DANumber Duration);
        [DispId(0x6003000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Repeat([MarshalAs(UnmanagedType.I4), In] int count);
        [DispId(0x6003000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RepeatForever();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000d)]
        public virtual extern bool IsReady([MarshalAs(UnmanagedType.VariantBool), In] bool bBlock);
        /// <summary>
        /// Carries no `MarshalAs`, and a double return already marshals by default as an 8-byte
        /// float. A failing HRESULT is raised as an exception instead of returning a value.
        /// </summary>
        [DispId(0x60038000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double Extract();
        /// <summary>
        /// The trailing `_0` to `_3` on the parameter names are just names. Both strings go as
        /// BSTRs, `invokeAsMethod_2` as VARIANT_BOOL and `minUpdateInterval_3` as an 8-byte float,
        /// and the result is another `DANumber`.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60038001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber AnimateProperty([MarshalAs(UnmanagedType.BStr), In] string propertyPath_0, [MarshalAs(UnmanagedType.BStr), In] string scriptingLanguage_1, [MarshalAs(UnmanagedType.VariantBool), In] bool invokeAsMethod_2, [In, MarshalAs(UnmanagedType.R8)] double minUpdateInterval_3);
        /// <summary>
        /// Same dispatch shape as `ToString` below, but precision comes as a `DANumber` object
        /// rather than a double. Either way the result is a `DAString` COM object, not a managed
        /// string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60038002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAString ToStringAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber precision_0);
        /// <summary>
        /// The `double` parameter makes this an overload, not an override. Calling `ToString()`
        /// with no arguments still runs `object.ToString()` and never reaches the COM object.
        /// </summary>
        [DispId(0x60038003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAString ToString([MarshalAs(UnmanagedType.R8), In] double precision_0);
    }

    /// <summary>
    /// A creatable COM class that carries only the fourteen shared members. Any pair-specific
    /// operations would have to come through the `IDAPair` or `DAPair` interfaces rather than this
    /// class's own declarations.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("C46C1BF4-3C52-11D0-9200-848C1D000000"), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class DAPairClass : IDAPair, DAPair
    {
        [DispId(0x60030000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetClassName();
        [DispId(0x60030001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Importance([MarshalAs(UnmanagedType.R8), In] double relativeImportance);
        [DispId(0x60030003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RunOnce();
        [DispId(0x60030004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SwitchTo([MarshalAs(UnmanagedType.Interface), In] DABehavior SwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030006)]
        public virtual extern void SwitchToNumber([In, MarshalAs(UnmanagedType.R8)] double numToSwitchTo);
        [DispId(0x60030007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [DispId(0x60030009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Duration([MarshalAs(UnmanagedType.R8), In] double Duration);
        [DispId(0x6003000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior DurationAnim([MarshalAs(UnmanagedType.Interface), In] DANumber Duration);
        [DispId(0x6003000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Repeat([MarshalAs(UnmanagedType.I4), In] int count);
        [DispId(0x6003000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RepeatForever();
        /// <summary>
        /// Ends the shared block at 0x6003000d; nothing follows it in this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000d)]
        public virtual extern bool IsReady([In, MarshalAs(UnmanagedType.VariantBool)] bool bBlock);
    }

    /// <summary>
    /// A creatable COM class with the fourteen shared members plus five path operations at
    /// 0x60038000 through 0x60038004. Several of these return a `DAPath2` or `IDAImage`, so results
    /// can be passed into further path or image calls.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("C46C1BD0-3C52-11D0-9200-848C1D000000"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class DAPath2Class : IDAPath2, DAPath2
    {
        [DispId(0x60030000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetClassName();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030001)]
        public virtual extern void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Importance([MarshalAs(UnmanagedType.R8), In] double relativeImportance);
        [DispId(0x60030003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RunOnce();
        [DispId(0x60030004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SubstituteTime([MarshalAs(UnmanagedType.Interface), In] DANumber xform);
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SwitchTo([MarshalAs(UnmanagedType.Interface), In] DABehavior SwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030006)]
        public virtual extern void SwitchToNumber([MarshalAs(UnmanagedType.R8), In] double numToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030007)]
        public virtual extern void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [DispId(0x60030009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Duration([In, MarshalAs(UnmanagedType.R8)] double Duration);
        [DispId(0x6003000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior DurationAnim([MarshalAs(UnmanagedType.Interface), In] DANumber Duration);
        [DispId(0x6003000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Repeat([In, MarshalAs(UnmanagedType.I4)] int count);
        [DispId(0x6003000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RepeatForever();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000d)]
        public virtual extern bool IsReady([In, MarshalAs(UnmanagedType.VariantBool)] bool bBlock);
        /// <summary>
        /// Both the transform argument and the result are COM interface pointers, and the returned
        /// `DAPath2` goes through its own runtime-callable wrapper.
        /// </summary>
        [DispId(0x60038000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 Transform([In, MarshalAs(UnmanagedType.Interface)] DATransform2 xf_0);
        /// <summary>
        /// Computing bounds needs an `IDALineStyle`. The box comes back as a `DABbox2` COM object
        /// rather than managed numbers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60038001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABbox2 BoundingBox([MarshalAs(UnmanagedType.Interface), In] IDALineStyle style_0);
        /// <summary>
        /// Takes two interface arguments, a line style for the border and an image for the fill,
        /// and returns an `IDAImage`. Both arguments are input only.
        /// </summary>
        [DispId(0x60038002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage Fill([MarshalAs(UnmanagedType.Interface), In] IDALineStyle border_0, [MarshalAs(UnmanagedType.Interface), In] IDAImage fill_1);
        /// <summary>
        /// Like `Fill` but with only the border style, and it also yields an `IDAImage`.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60038003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage Draw([MarshalAs(UnmanagedType.Interface), In] IDALineStyle border_0);
        /// <summary>
        /// Takes no arguments and returns a `DAPath2`, so its result can be passed on to
        /// `Transform`, `Fill` or `Draw` above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60038004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 Close();
    }
}

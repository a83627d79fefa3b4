#pragma warning disable 1591

namespace DirectAnimation
{

    /// <summary>
    /// The Int16 overloads take enum values: 0 is ClassInterfaceType.None, so no class interface is
    /// generated and callers reach members through the listed interfaces, and 2 is
    /// TypeLibTypeFlags.FCanCreate. ComImport means the runtime treats the type as implemented
    /// natively rather than laying it out in managed code, so do not add fields or method bodies.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((System.Int16)(0)))]
    [System.Runtime.InteropServices.GuidAttribute("50B4791F-4731-11D0-8912-00C04FC2A0CA")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(2)))]
    [System.Runtime.InteropServices.ComImport()]
    public class DAEventClass : IDA2Event, DAEvent
    {
        /// <summary>
        /// DispIds in this first block run upward by one from 1610743808 (0x60020000), so IsReady
        /// at 1610743821 is base plus 13, the fourteenth member. The returned BSTR is copied into a
        /// managed string by the marshaler.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern string GetClassName();

        /// <summary>
        /// Interface marshaling hands the native method the COM interface pointer behind the
        /// wrapper. InAttribute keeps the argument one-way, and because the method returns void and
        /// has no PreserveSig, a failing HRESULT surfaces as a managed exception rather than a
        /// return value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Init([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior toBvr);

        /// <summary>
        /// The double travels by value as an 8-byte float. The managed side does no range check, so
        /// any value, including NaN or a negative, reaches the native method unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Importance([System.Runtime.InteropServices.InAttribute()]
        double relativeImportance);

        /// <summary>
        /// Takes nothing and returns an interface pointer. The runtime reuses an existing wrapper
        /// when the same native object comes back again, so reference comparisons on results follow
        /// COM identity.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior RunOnce();

        /// <summary>
        /// Takes a DANumber rather than a plain double, unlike the number-taking members around it,
        /// so the argument must be a COM object implementing that interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior SubstituteTime([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DANumber xform);

        /// <summary>
        /// The parameter shares the method's name, which C# allows. A caller using a named argument
        /// therefore writes SwitchTo: value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SwitchTo([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior SwitchTo);

        /// <summary>
        /// The double passes by value with no managed checks, and no result comes back beyond an
        /// exception on a failing HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SwitchToNumber([System.Runtime.InteropServices.InAttribute()]
        double numToSwitchTo);

        /// <summary>
        /// The managed string is copied into a freshly allocated BSTR for the duration of the call
        /// and released afterwards. A null string goes across as a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SwitchToString([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string strToSwitchTo);

        /// <summary>
        /// If a managed object implementing IDABvrHook is passed, the runtime gives the native side
        /// a COM callable wrapper. That wrapper keeps the managed object alive for as long as the
        /// native side holds a reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Hook([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDABvrHook notifier);

        /// <summary>
        /// The parameter is named Duration like the method. This overload takes a fixed double,
        /// while DurationAnim below takes a DANumber.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Duration([System.Runtime.InteropServices.InAttribute()]
        double Duration);

        /// <summary>
        /// This is the DANumber counterpart of Duration. The two sit on adjacent DispIds,
        /// 1610743817 and 1610743818.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior DurationAnim([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DANumber Duration);

        /// <summary>
        /// The count is a 32-bit int passed by value. Zero and negative values are not filtered
        /// here and reach the native method as given.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Repeat([System.Runtime.InteropServices.InAttribute()]
        int count);

        /// <summary>
        /// Takes no arguments and returns a DABehavior interface. It is DispId 1610743820, one
        /// below IsReady.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior RepeatForever();

        /// <summary>
        /// Without MarshalAs, a bool on a COM method is marshaled as VARIANT_BOOL in both
        /// directions. True crosses as -1 and false as 0, and any nonzero return reads back as
        /// true.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool IsReady([System.Runtime.InteropServices.InAttribute()]
        bool bBlock);

        /// <summary>
        /// The second block starts at 1610809344, exactly 65536 (0x10000) above the first block's
        /// base. A managed IDAUntilNotifier implementation reaches the native side through a COM
        /// callable wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAEvent Notify([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDAUntilNotifier notifier_0);

        /// <summary>
        /// Parameter names such as b_0 affect only named-argument calls, not marshaling. Renaming
        /// them breaks callers that use named arguments but leaves native calls untouched.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAEvent Snapshot([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior b_0);

        /// <summary>
        /// Same shape as Snapshot: one interface-marshaled DABehavior in and an IDAEvent wrapper
        /// out, at the next DispId, 1610809346.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAEvent AttachData([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior data_0);

        /// <summary>
        /// The two strings are marshaled as separate BSTRs in declared order, scriptlet first and
        /// language second. Swapping the arguments at a call site compiles but sends each value in
        /// the other's position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAEvent ScriptCallback([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string scriptlet_0, [System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string language_1);

        /// <summary>
        /// This lone member opens a third block at 1610874880, another 65536 above the second
        /// block. It takes a single BSTR and returns an IDAEvent wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610874880)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAEvent NotifyScript([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string scriptlet_0);
    }

    /// <summary>
    /// The attributes match DAEventClass except for the GUID, so new creates a different registered
    /// native class. The same FCanCreate and no-class-interface settings apply.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((System.Int16)(0)))]
    [System.Runtime.InteropServices.GuidAttribute("25B0F91C-D23D-11D0-9B85-00C04FC2F51D")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(2)))]
    [System.Runtime.InteropServices.ComImport()]
    public class DAFontStyleClass : IDA2FontStyle, DAFontStyle
    {
        /// <summary>
        /// From here through IsReady, signatures and DispIds repeat DAEventClass's first block one
        /// for one. Any change to a shared member should be mirrored there.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern string GetClassName();

        /// <summary>
        /// Passing a null reference sends a null interface pointer. Whether the native side accepts
        /// it decides between success and an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Init([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior toBvr);

        /// <summary>
        /// The result is typed as DABehavior, not IDAFontStyle. Casting it to IDAFontStyle triggers
        /// QueryInterface on the native object, and a failed cast throws InvalidCastException.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Importance([System.Runtime.InteropServices.InAttribute()]
        double relativeImportance);

        /// <summary>
        /// As in the event class, the wrapper returned here is typed as DABehavior, so the
        /// font-style members below need a cast first.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior RunOnce();

        /// <summary>
        /// A DANumber argument must be a COM-visible object. A managed object that implements the
        /// interface is exposed through a COM callable wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior SubstituteTime([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DANumber xform);

        /// <summary>
        /// As in the event class, the parameter name duplicates the method name. Only
        /// named-argument callers see it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SwitchTo([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior SwitchTo);

        /// <summary>
        /// The double is passed by value and the method returns nothing. Success is signalled only
        /// by the absence of an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SwitchToNumber([System.Runtime.InteropServices.InAttribute()]
        double numToSwitchTo);

        /// <summary>
        /// The BSTR copy is owned by the marshaler and freed after the call returns, so the native
        /// method must not keep the pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SwitchToString([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string strToSwitchTo);

        /// <summary>
        /// The hook object passed here stays referenced by the native side through its wrapper. A
        /// managed implementation is not collected while that reference is held.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Hook([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDABvrHook notifier);

        /// <summary>
        /// A fixed-value overload paired with DurationAnim. Pick by whether the argument is a plain
        /// double or an animated DANumber.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Duration([System.Runtime.InteropServices.InAttribute()]
        double Duration);

        /// <summary>
        /// Identical in signature and DispId to the event class's DurationAnim, at 1610743818.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior DurationAnim([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DANumber Duration);

        /// <summary>
        /// The int count crosses unchecked, just as in the event class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Repeat([System.Runtime.InteropServices.InAttribute()]
        int count);

        /// <summary>
        /// A parameterless member returning a DABehavior wrapper, at DispId 1610743820.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DABehavior RepeatForever();

        /// <summary>
        /// Returns VARIANT_BOOL converted to bool. The bBlock argument is marshaled the same way.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool IsReady([System.Runtime.InteropServices.InAttribute()]
        bool bBlock);

        /// <summary>
        /// The font-style block starts at 1610809344, the same base the event class uses for
        /// Notify. DispIds are unique only within each class's own members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle Bold();

        /// <summary>
        /// Takes no arguments and returns an IDAFontStyle wrapper, so results can be passed to
        /// another call or cast as needed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle Italic();

        /// <summary>
        /// At DispId 1610809346, immediately after Italic and before Strikethrough.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle Underline();

        /// <summary>
        /// The last parameterless member of this block. It returns IDAFontStyle like the three
        /// before it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle Strikethrough();

        /// <summary>
        /// The double is not validated on the managed side. Whatever value is given goes to the
        /// native method unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle AntiAliasing([System.Runtime.InteropServices.InAttribute()]
        double aaStyle_0);

        /// <summary>
        /// The IDAColor argument is marshaled as an interface pointer. A null reference arrives as
        /// a null pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle Color([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDAColor col_0);

        /// <summary>
        /// The animated family takes a DAString interface, while Family below takes a plain BSTR.
        /// FamilyAnim holds the lower DispId, 1610809350.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle FamilyAnim([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DAString face_0);

        /// <summary>
        /// Family is 1610809351, one above FamilyAnim, but Weight sits below WeightAnim. Match
        /// these pairs by DispId value rather than by position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle Family([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string face_0);

        /// <summary>
        /// Like FamilyAnim, the Anim form comes first here: SizeAnim is 1610809352 and Size is
        /// 1610809353.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle SizeAnim([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DANumber size_0);

        /// <summary>
        /// The double size passes by value with no bounds check. It pairs with SizeAnim above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle Size([System.Runtime.InteropServices.InAttribute()]
        double size_0);

        /// <summary>
        /// Here the plain form comes first, at 1610809354, the reverse of the Family and Size
        /// pairs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809354)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle Weight([System.Runtime.InteropServices.InAttribute()]
        double weight_0);

        /// <summary>
        /// WeightAnim takes a DANumber at 1610809355, the last DispId in this block.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809355)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle WeightAnim([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DANumber weight_0);

        /// <summary>
        /// The font style's third block also starts at 1610874880 and holds only this member. It
        /// takes a DATransform2 interface pointer and returns an IDAFontStyle wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610874880)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IDAFontStyle TransformCharacters([System.Runtime.InteropServices.InAttribute()]
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DATransform2 transform_0);
    }
}
#pragma warning restore 1591

/*
 * Declares a COM interface that managed code binds to an existing native object by its IID, adding
 * to what it inherits from IDA2Statics a long flat list of calls that take numbers, strings,
 * VARIANTs or interface pointers and return an interface pointer. Nothing here has a body: casting
 * a runtime callable wrapper to this interface makes the runtime query the native object for the
 * IID, and each call is then forwarded through the vtable slot that matches its position in the
 * declaration. Many operations come in pairs, one taking plain doubles and one taking DANumber
 * pointers. Collections arrive either as a VARIANT or, in restricted Ex forms, as a separate count
 * next to a by-reference element. Returned pointers such as DANumber, DAPoint2 or IDAImage are the
 * same types the other calls accept, so one call's result can be passed straight into the next.
 */
namespace DirectAnimation {

    using System.Runtime.InteropServices;


    /// <summary>
    /// ComImport gives the interface no managed implementation and makes the Guid the interface ID
    /// used when the runtime queries the native object, so changing it stops the cast from
    /// succeeding. The type library flags are passed as an Int16 cast. No member sets PreserveSig,
    /// so a failing HRESULT from any call becomes a managed exception and each declared return type
    /// maps to the native out value. Members map to vtable slots in declaration order, so
    /// inserting, removing or reordering one shifts every later slot.
    /// </summary>
    [ComImport()]
    [TypeLibType(((System.Int16)(4176)))]
    [Guid("6E0B5FC4-4D1E-11D2-AA53-00C04FC2F60F")]
    public interface IDA3Statics : IDA2Statics {
        [DispId(1610743815)]
        void TriggerEvent(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent @event, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior Data);
        /// <summary>
        /// Takes no arguments. The native result is wrapped as an IDADrawingSurface, and a null
        /// pointer from the native side comes back as a null reference.
        /// </summary>
        [DispId(1610743816)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDADrawingSurface NewDrawingSurface();
        /// <summary>
        /// The url is converted to a BSTR for the call, and a null string crosses as a null BSTR.
        /// Unlike ImportImage, the result is a DAImportationResult rather than the imported
        /// object's own interface.
        /// </summary>
        [DispId(1610743817)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportMovie(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Adds an IDAImage and a DASound after the url, in that fixed order. Both are plain
        /// interface pointers, so null references cross as null pointers. The return type matches
        /// ImportMovie.
        /// </summary>
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportMovieAsync(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAImage pImageStandIn, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DASound pSoundStandIn);
        /// <summary>
        /// Returns the IDAImage directly, while ImportImageAsync below returns a
        /// DAImportationResult. Callers switching between the two must change how they read the
        /// result.
        /// </summary>
        [DispId(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage ImportImage(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Takes the url and one IDAImage pointer. ImportImageAsyncColorKey further down takes the
        /// same leading pair and adds colour key bytes.
        /// </summary>
        [DispId(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportImageAsync(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAImage pImageStandIn);
        /// <summary>
        /// Each colour key component is a byte, so the C# type itself limits it to 0 through 255
        /// and no extra range check is needed on this side. They are passed by value after the url
        /// in red, green, blue order; a key of pure magenta, for example, is 255, 0, 255.
        /// </summary>
        [DispId(1610743821)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage ImportImageColorKey(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url, 
            [In()] byte colorKeyRed, 
            [In()] byte colorKeyGreen, 
            [In()] byte colorKeyBlue);
        /// <summary>
        /// Combines ImportImageAsync's url and IDAImage pair with ImportImageColorKey's three
        /// bytes, keeping the bytes last in red, green, blue order.
        /// </summary>
        [DispId(1610743822)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportImageAsyncColorKey(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAImage pImageStandIn, 
            [In()] byte colorKeyRed, 
            [In()] byte colorKeyGreen, 
            [In()] byte colorKeyBlue);
        /// <summary>
        /// Returns a DAImportationResult even though this form takes only the url. This differs
        /// from ImportImage and ImportGeometry, which return the imported interface itself.
        /// </summary>
        [DispId(1610743823)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportSound(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Takes the url followed by a DASound pointer and returns the same DAImportationResult
        /// type as ImportSound.
        /// </summary>
        [DispId(1610743824)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportSoundAsync(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DASound pSoundStandIn);
        /// <summary>
        /// Returns an IDAGeometry directly from a BSTR url. ImportGeometryAsync below gives the
        /// DAImportationResult form.
        /// </summary>
        [DispId(1610743825)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry ImportGeometry(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// The extra IDAGeometry pointer comes after the url. A null reference crosses as a null
        /// pointer, and any check on it happens on the native side.
        /// </summary>
        [DispId(1610743826)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportGeometryAsync(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAGeometry pGeoStandIn);
        /// <summary>
        /// dds is marshaled as a bare IUnknown pointer, so the managed signature accepts any COM
        /// object and leaves the native side to query it for whatever interface it needs.
        /// updateEvent crosses as an IDAEvent pointer.
        /// </summary>
        [DispId(1610743827)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage ImportDirectDrawSurface(
            [In()] [MarshalAs(UnmanagedType.IUnknown)] object dds, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent updateEvent);
        /// <summary>
        /// The condition is a DABoolean and both branches are typed only as DABehavior, so the
        /// result is a DABehavior. Using it as a narrower interface means casting, which performs a
        /// QueryInterface and throws InvalidCastException if the native object lacks that
        /// interface.
        /// </summary>
        [DispId(1610743828)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Cond(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABoolean c, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior i, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior e);
        /// <summary>
        /// FRestricted marks this call in the type library as not meant for macro or script
        /// languages. The collection travels as the count s plus a by-reference DABehavior, so the
        /// native side gets the address of one interface pointer, and [In] keeps marshaling inbound
        /// only. DAArray below is the VARIANT-taking counterpart.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743829)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAArray DAArrayEx(
            [In()] int s, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DABehavior pBvrs);
        /// <summary>
        /// bvrs is an object marshaled as a VARIANT, and a managed array placed in it becomes a
        /// SAFEARRAY, so the element count travels with the data instead of as a separate argument
        /// as in DAArrayEx. Because the parameter is plain object, nothing here checks what element
        /// types it holds.
        /// </summary>
        [DispId(1610743830)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAArray DAArray(
            [In()] [MarshalAs(UnmanagedType.Struct)] object bvrs);
        /// <summary>
        /// Same shape as DAArrayEx, a count s followed by a by-reference DABehavior, but it returns
        /// a DATuple. It is restricted in the type library in the same way.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743831)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATuple DATupleEx(
            [In()] int s, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DABehavior pBvrs);
        /// <summary>
        /// The method name matches its return type's name. In type positions the name still
        /// resolves to the DATuple type, because C# looks up type names without considering
        /// methods. The argument is a VARIANT as in DAArray.
        /// </summary>
        [DispId(1610743832)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATuple DATuple(
            [In()] [MarshalAs(UnmanagedType.Struct)] object bvrs);
        /// <summary>
        /// Takes one DABehavior and returns a DABehavior. As with Cond, the caller casts the result
        /// if a narrower interface is needed.
        /// </summary>
        [DispId(1610743833)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior ModifiableBehavior(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior orig);
        /// <summary>
        /// Both the argument and the result are IDAArray pointers. The argument's parameter name is
        /// typeTmp.
        /// </summary>
        [DispId(1610743834)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAArray UninitializedArray(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAArray typeTmp);
        /// <summary>
        /// Mirrors UninitializedArray with DATuple in both the parameter and the return position.
        /// </summary>
        [DispId(1610743835)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATuple UninitializedTuple(
            [In()] [MarshalAs(UnmanagedType.Interface)] DATuple typeTmp);
        /// <summary>
        /// Three counts each come just before the reference they describe: numKnots before knots,
        /// numPts before ctrlPts, numWts before weights, with degree first and evaluator last. The
        /// counts are independent ints, so nothing on the managed side ties them to each other or
        /// to degree; any relation among them is left to the native code.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743836)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber NumberBSplineEx(
            [In()] int degree, 
            [In()] int numKnots, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber knots, 
            [In()] int numPts, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber ctrlPts, 
            [In()] int numWts, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber weights, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// The VARIANT form of NumberBSplineEx. The knots, control points and weights each arrive
        /// as a VARIANT, so their lengths travel with the SAFEARRAYs instead of as the separate
        /// counts the Ex form needs. degree stays an int and evaluator a DANumber.
        /// </summary>
        [DispId(1610743837)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber NumberBSpline(
            [In()] int degree, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object knots, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object ctrlPts, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object weights, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Same parameter layout as NumberBSplineEx except that ctrlPts is a reference to DAPoint2.
        /// Knots and weights remain DANumber, and the result is a DAPoint2.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743838)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 Point2BSplineEx(
            [In()] int degree, 
            [In()] int numKnots, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber knots, 
            [In()] int numPts, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAPoint2 ctrlPts, 
            [In()] int numWts, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber weights, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT counterpart of Point2BSplineEx, with the same degree, three VARIANTs and
        /// evaluator order as NumberBSpline.
        /// </summary>
        [DispId(1610743839)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 Point2BSpline(
            [In()] int degree, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object knots, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object ctrlPts, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object weights, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Same count-then-reference layout as the other BSplineEx calls, with ctrlPts as DAPoint3
        /// and a DAPoint3 result.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743840)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 Point3BSplineEx(
            [In()] int degree, 
            [In()] int numKnots, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber knots, 
            [In()] int numPts, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAPoint3 ctrlPts, 
            [In()] int numWts, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber weights, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT form returning a DAPoint3. The element type of ctrlPts is not checked on the
        /// managed side because the parameter is object.
        /// </summary>
        [DispId(1610743841)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 Point3BSpline(
            [In()] int degree, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object knots, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object ctrlPts, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object weights, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Count-then-reference layout with DAVector2 control points. Knots and weights still use
        /// DANumber references.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743842)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Vector2BSplineEx(
            [In()] int degree, 
            [In()] int numKnots, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber knots, 
            [In()] int numPts, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAVector2 ctrlPts, 
            [In()] int numWts, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber weights, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT counterpart of Vector2BSplineEx. Only the return type differs from
        /// Point2BSpline.
        /// </summary>
        [DispId(1610743843)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Vector2BSpline(
            [In()] int degree, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object knots, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object ctrlPts, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object weights, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Count-then-reference layout with DAVector3 control points and a DAVector3 result,
        /// restricted like the other Ex members.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743844)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Vector3BSplineEx(
            [In()] int degree, 
            [In()] int numKnots, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber knots, 
            [In()] int numPts, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAVector3 ctrlPts, 
            [In()] int numWts, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber weights, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT form returning a DAVector3, completing the pattern of one restricted Ex and one
        /// VARIANT member per result type.
        /// </summary>
        [DispId(1610743845)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Vector3BSpline(
            [In()] int degree, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object knots, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object ctrlPts, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object weights, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Both operands are DANumber pointers, and the _0 and _1 suffixes mark their positions.
        /// Swapping the two compiles without complaint because they share a type.
        /// </summary>
        [DispId(1610743846)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Pow(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Takes one DANumber rather than a double, so a constant must first be wrapped, for
        /// example through the DANumber method further down, before it can be passed.
        /// </summary>
        [DispId(1610743847)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Abs(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Single DANumber in, DANumber out. Any handling of negative input is done on the native
        /// side, and a failing HRESULT surfaces as an exception.
        /// </summary>
        [DispId(1610743848)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Sqrt(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Same one-argument DANumber shape as Abs and Sqrt. The dispatch IDs in this run rise by
        /// one per member.
        /// </summary>
        [DispId(1610743849)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Floor(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// One DANumber in and one out. No double overload exists here, so a literal must be
        /// wrapped first.
        /// </summary>
        [DispId(1610743850)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Round(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Shares the single-DANumber signature with Floor and Round. Because the shapes are
        /// identical, calling the wrong member of the group still compiles.
        /// </summary>
        [DispId(1610743851)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Ceiling(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Takes and returns DANumber. Domain limits on the argument are not checked on the managed
        /// side.
        /// </summary>
        [DispId(1610743852)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Asin(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Same shape as Asin. Validation of the argument, if any, happens in native code.
        /// </summary>
        [DispId(1610743853)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Acos(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// One-argument form. The two-argument Atan2 appears further down with its own dispatch ID.
        /// </summary>
        [DispId(1610743854)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Atan(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// DANumber in, DANumber out. The argument crosses as an interface pointer, so a null
        /// reference reaches native code as a null pointer.
        /// </summary>
        [DispId(1610743855)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Sin(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Identical signature to Sin, differing only in vtable slot and dispatch ID.
        /// </summary>
        [DispId(1610743856)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Cos(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Same single-operand DANumber signature as Sin and Cos.
        /// </summary>
        [DispId(1610743857)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Tan(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Takes one DANumber and returns one. Overflow handling for large inputs is left to the
        /// native implementation.
        /// </summary>
        [DispId(1610743858)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Exp(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Single DANumber operand. Non-positive input is not screened on this side of the call.
        /// </summary>
        [DispId(1610743859)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Ln(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Shares Ln's signature, so the two are distinguished only by slot and dispatch ID.
        /// </summary>
        [DispId(1610743860)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Log10(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// One DANumber in and one out. Nothing on the managed side converts the value.
        /// </summary>
        [DispId(1610743861)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber ToDegrees(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// The counterpart of ToDegrees with the same signature. Swapping the two is not caught by
        /// the compiler.
        /// </summary>
        [DispId(1610743862)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber ToRadians(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Two DANumber operands in a fixed order. A zero second operand is not screened here.
        /// </summary>
        [DispId(1610743863)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Mod(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Two operands, a_0 then b_1. Unlike the one-argument Atan, this form takes both values as
        /// separate DANumber pointers.
        /// </summary>
        [DispId(1610743864)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Atan2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Two DANumber operands give a DANumber. The operand order is fixed by position, not by
        /// name.
        /// </summary>
        [DispId(1610743865)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Add(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Same signature as Add. The first operand is a_0, so passing the operands in reverse
        /// order still compiles.
        /// </summary>
        [DispId(1610743866)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Sub(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Two DANumber pointers in, one out, with the same layout as Add and Sub.
        /// </summary>
        [DispId(1610743867)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Mul(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Shares the two-operand layout. A zero divisor is not checked on the managed side, and
        /// any failing HRESULT becomes an exception.
        /// </summary>
        [DispId(1610743868)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Div(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Compares two DANumber operands and returns a DABoolean, which can then be passed to
        /// Cond, And, Or, Not or Predicate.
        /// </summary>
        [DispId(1610743869)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean LT(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Same shape as LT, with the operands in a_0 then b_1 order.
        /// </summary>
        [DispId(1610743870)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean LTE(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Returns a DABoolean from two DANumber operands. Swapping the operands compiles silently.
        /// </summary>
        [DispId(1610743871)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean GT(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Same two-operand comparison shape as GT.
        /// </summary>
        [DispId(1610743872)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean GTE(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Two DANumber pointers in, DABoolean out. Equality is decided on the native side.
        /// </summary>
        [DispId(1610743873)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean EQ(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Shares EQ's signature, so the two differ only by slot and dispatch ID.
        /// </summary>
        [DispId(1610743874)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean NE(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Unary DANumber operation with the same shape as Abs.
        /// </summary>
        [DispId(1610743875)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Neg(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// All three arguments are DANumber pointers, named from, to and duration in that order.
        /// Interpolate below is the form that takes plain doubles.
        /// </summary>
        [DispId(1610743876)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber InterpolateAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber from_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber to_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber duration_2);
        /// <summary>
        /// Takes three doubles by value in from, to, duration order and returns a DANumber, so no
        /// wrapping of constants is needed.
        /// </summary>
        [DispId(1610743877)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Interpolate(
            [In()] double from_0, 
            [In()] double to_1, 
            [In()] double duration_2);
        /// <summary>
        /// Adds a fourth DANumber, sharpness, to the from, to, duration order used by
        /// InterpolateAnim.
        /// </summary>
        [DispId(1610743878)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber SlowInSlowOutAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber from_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber to_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber duration_2, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber sharpness_3);
        /// <summary>
        /// Double form of SlowInSlowOutAnim with the same four positions. All four are plain
        /// doubles, so swapping any two compiles.
        /// </summary>
        [DispId(1610743879)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber SlowInSlowOut(
            [In()] double from_0, 
            [In()] double to_1, 
            [In()] double duration_2, 
            [In()] double sharpness_3);
        /// <summary>
        /// Takes a DASound and returns an IDAGeometry, so the result is used through the geometry
        /// interface rather than the sound interface.
        /// </summary>
        [DispId(1610743880)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry SoundSource(
            [In()] [MarshalAs(UnmanagedType.Interface)] DASound snd_0);
        /// <summary>
        /// Two DASound pointers named left and right, in that order. MixArray further down takes
        /// any number of sounds in a VARIANT.
        /// </summary>
        [DispId(1610743881)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DASound Mix(
            [In()] [MarshalAs(UnmanagedType.Interface)] DASound left_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DASound right_1);
        /// <summary>
        /// Two DABoolean operands give a DABoolean. AndEvent further down is the separate member
        /// that works on IDAEvent pointers.
        /// </summary>
        [DispId(1610743882)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean And(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABoolean a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DABoolean b_1);
        /// <summary>
        /// Same signature as And. The operands are positional.
        /// </summary>
        [DispId(1610743883)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean Or(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABoolean a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DABoolean b_1);
        /// <summary>
        /// Single DABoolean operand. NotEvent is the IDAEvent counterpart.
        /// </summary>
        [DispId(1610743884)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean Not(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABoolean a_0);
        /// <summary>
        /// Takes and returns DANumber. The parameter is b_0, not a_0 as in the arithmetic members,
        /// but only its position matters to the call.
        /// </summary>
        [DispId(1610743885)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Integral(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_0);
        /// <summary>
        /// Same DANumber-to-DANumber shape as Integral.
        /// </summary>
        [DispId(1610743886)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Derivative(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_0);
        /// <summary>
        /// DAVector2 in and DAVector2 out, the two-dimensional vector counterpart of Integral.
        /// </summary>
        [DispId(1610743887)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 IntegralVector2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 v_0);
        /// <summary>
        /// The three-dimensional version, taking and returning DAVector3.
        /// </summary>
        [DispId(1610743888)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 IntegralVector3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v_0);
        /// <summary>
        /// DAVector2 to DAVector2, mirroring IntegralVector2's signature.
        /// </summary>
        [DispId(1610743889)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 DerivativeVector2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 v_0);
        /// <summary>
        /// DAVector3 to DAVector3, the same shape as IntegralVector3.
        /// </summary>
        [DispId(1610743890)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 DerivativeVector3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v_0);
        /// <summary>
        /// Takes a DAPoint2 but returns a DAVector2, not a DAPoint2, so the result cannot be used
        /// where a point is required without a further conversion such as AddPoint2Vector.
        /// </summary>
        [DispId(1610743891)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 DerivativePoint2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 v_0);
        /// <summary>
        /// Takes a DAPoint3 and returns a DAVector3, matching the point-to-vector pattern of
        /// DerivativePoint2.
        /// </summary>
        [DispId(1610743892)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 DerivativePoint3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 v_0);
        /// <summary>
        /// The key code is passed as a DANumber pointer and the result is a DABoolean, whereas
        /// KeyUp and KeyDown below take a plain int and return an event.
        /// </summary>
        [DispId(1610743893)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean KeyState(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber n_0);
        /// <summary>
        /// Takes a 32-bit int by value and returns an IDAEvent. No range is enforced on the managed
        /// side.
        /// </summary>
        [DispId(1610743894)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent KeyUp(
            [In()] int arg_0);
        /// <summary>
        /// Same int-to-IDAEvent signature as KeyUp.
        /// </summary>
        [DispId(1610743895)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent KeyDown(
            [In()] int arg_0);
        /// <summary>
        /// Wraps a double into a DANumber. The method name equals its return type's name, which C#
        /// allows because type-name lookup ignores methods.
        /// </summary>
        [DispId(1610743896)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber DANumber(
            [In()] double num_0);
        /// <summary>
        /// The string crosses as a BSTR, and a null string becomes a null BSTR. Like the DANumber
        /// method, the name matches the return type.
        /// </summary>
        [DispId(1610743897)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAString DAString(
            [In()] [MarshalAs(UnmanagedType.BStr)] string str_0);
        /// <summary>
        /// A bool on a COM interface method is marshaled by default as VARIANT_BOOL, so true
        /// reaches native code as -1 and false as 0.
        /// </summary>
        [DispId(1610743898)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABoolean DABoolean(
            [In()] bool num_0);
        /// <summary>
        /// Takes one double by value and returns a DANumber. Any meaning given to the seed value is
        /// decided by the native side.
        /// </summary>
        [DispId(1610743899)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber SeededRandom(
            [In()] double arg_0);
        /// <summary>
        /// The dispatch IDs jump here from the one before to a higher value. data_0 is a bare
        /// IUnknown pointer, so any COM object can be passed and the native side decides what to
        /// query from it.
        /// </summary>
        [DispId(1610743908)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAUserData UserData(
            [In()] [MarshalAs(UnmanagedType.IUnknown)] object data_0);
        /// <summary>
        /// Three positional arguments: a DABehavior, an IDAEvent, then an IDAUntilNotifier pointer.
        /// UntilNotifyScript further down takes a BSTR in the last position instead.
        /// </summary>
        [DispId(1610743909)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior UntilNotify(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent event_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAUntilNotifier notifier_2);
        /// <summary>
        /// Takes a DABehavior, an IDAEvent and a second DABehavior. Both behaviours share one type,
        /// so swapping b0_0 and b1_2 compiles.
        /// </summary>
        [DispId(1610743910)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Until(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent event_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior b1_2);
        /// <summary>
        /// Drops Until's third argument, taking only the DABehavior and the IDAEvent.
        /// </summary>
        [DispId(1610743911)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior UntilEx(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent event_1);
        /// <summary>
        /// Two DABehavior arguments in s1 then s2 order. SequenceArray further down accepts a
        /// VARIANT of behaviours instead.
        /// </summary>
        [DispId(1610743912)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Sequence(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior s1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior s2_1);
        /// <summary>
        /// Takes a DAPath2 and a plain double duration and returns a DATransform2. The next two
        /// members have the same signature, so choosing the wrong one is not a compile error.
        /// </summary>
        [DispId(1610743913)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 FollowPath(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, 
            [In()] double duration_1);
        /// <summary>
        /// Same DAPath2-and-double signature as FollowPath, distinguished only by slot and dispatch
        /// ID.
        /// </summary>
        [DispId(1610743914)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 FollowPathAngle(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, 
            [In()] double duration_1);
        /// <summary>
        /// Third member of the DAPath2-and-double group. The shapes are identical, so the name
        /// alone selects the call.
        /// </summary>
        [DispId(1610743915)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 FollowPathAngleUpright(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, 
            [In()] double duration_1);
        /// <summary>
        /// Replaces the double duration with a DANumber pointer named eval_1 and keeps the DAPath2
        /// first.
        /// </summary>
        [DispId(1610743916)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 FollowPathEval(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber eval_1);
        /// <summary>
        /// Same DAPath2 and DANumber pair as FollowPathEval.
        /// </summary>
        [DispId(1610743917)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 FollowPathAngleEval(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber eval_1);
        /// <summary>
        /// Same DAPath2 and DANumber pair as the other Eval members, returning a DATransform2.
        /// </summary>
        [DispId(1610743918)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 FollowPathAngleUprightEval(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber eval_1);
        /// <summary>
        /// Has the same types as FollowPathEval, a DAPath2 then a DANumber. The parameter names do
        /// not affect marshaling.
        /// </summary>
        [DispId(1610743919)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 FollowPathAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 obsoleted1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber obsoleted2_1);
        /// <summary>
        /// Same DAPath2 and DANumber signature as FollowPathAnim.
        /// </summary>
        [DispId(1610743920)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 FollowPathAngleAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 obsoleted1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber obsoleted2_1);
        /// <summary>
        /// Same DAPath2 and DANumber signature again, returning a DATransform2.
        /// </summary>
        [DispId(1610743921)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 FollowPathAngleUprightAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 obsoleted1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber obsoleted2_1);
        /// <summary>
        /// Two DAString pointers in s1 then s2 order. The strings stay as interface pointers and
        /// are not converted to BSTRs.
        /// </summary>
        [DispId(1610743922)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAString ConcatString(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAString s1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAString s2_1);
        /// <summary>
        /// Both arguments are doubles, focalDist then nearClip. Swapping them compiles because both
        /// are double.
        /// </summary>
        [DispId(1610743923)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DACamera PerspectiveCamera(
            [In()] double focalDist_0, 
            [In()] double nearClip_1);
        /// <summary>
        /// DANumber form of PerspectiveCamera with the same argument order.
        /// </summary>
        [DispId(1610743924)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DACamera PerspectiveCameraAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber focalDist_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber nearClip_1);
        /// <summary>
        /// Takes a single double nearClip and returns a DACamera.
        /// </summary>
        [DispId(1610743925)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DACamera ParallelCamera(
            [In()] double nearClip_0);
        /// <summary>
        /// DANumber form of ParallelCamera.
        /// </summary>
        [DispId(1610743926)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DACamera ParallelCameraAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber nearClip_0);
        /// <summary>
        /// Three DANumber components in red, green, blue order, returning an IDAColor.
        /// </summary>
        [DispId(1610743927)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAColor ColorRgbAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber red_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber green_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber blue_2);
        /// <summary>
        /// Double form of ColorRgbAnim. Nothing on the managed side clamps the components to any
        /// range.
        /// </summary>
        [DispId(1610743928)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAColor ColorRgb(
            [In()] double red_0, 
            [In()] double green_1, 
            [In()] double blue_2);
        /// <summary>
        /// Components are 16-bit shorts, so values such as 0 through 255 need a cast from int, and
        /// anything from -32768 to 32767 passes through unchecked here. An int of 200, for example,
        /// is passed as (short)200.
        /// </summary>
        [DispId(1610743929)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAColor ColorRgb255(
            [In()] short red_0, 
            [In()] short green_1, 
            [In()] short blue_2);
        /// <summary>
        /// Three doubles in hue, saturation, lum order. The order differs from ColorRgb's meaning
        /// but not its types, so mixing up the two compiles.
        /// </summary>
        [DispId(1610743930)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAColor ColorHsl(
            [In()] double hue_0, 
            [In()] double saturation_1, 
            [In()] double lum_2);
        /// <summary>
        /// DANumber form of ColorHsl with the same argument order.
        /// </summary>
        [DispId(1610743931)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAColor ColorHslAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber hue_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber saturation_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber lum_2);
        /// <summary>
        /// The dispatch IDs jump again before this member. It turns a DABoolean into an IDAEvent,
        /// the event-side counterpart of LT and the other comparisons.
        /// </summary>
        [DispId(1610743950)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent Predicate(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABoolean b_0);
        /// <summary>
        /// Takes one IDAEvent and returns one. Not is the separate member for DABoolean.
        /// </summary>
        [DispId(1610743951)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent NotEvent(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent event_0);
        /// <summary>
        /// Two IDAEvent pointers in e1 then e2 order, returning an IDAEvent.
        /// </summary>
        [DispId(1610743952)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent AndEvent(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent e1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent e2_1);
        /// <summary>
        /// Same two-event signature as AndEvent.
        /// </summary>
        [DispId(1610743953)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent OrEvent(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent e1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent e2_1);
        /// <summary>
        /// Same two-event signature as AndEvent and OrEvent. The argument order is fixed by
        /// position, so swapping e1 and e2 compiles unchanged.
        /// </summary>
        [DispId(1610743954)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent ThenEvent(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent e1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent e2_1);
        /// <summary>
        /// A DANumber becomes an IDAEvent. Timer below takes a plain double instead.
        /// </summary>
        [DispId(1610743961)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent TimerAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber n_0);
        /// <summary>
        /// Double form of TimerAnim. Negative or zero values are not screened on this side.
        /// </summary>
        [DispId(1610743962)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent Timer(
            [In()] double n_0);
        /// <summary>
        /// Takes no arguments and returns an IDAEvent. Its link to TriggerEvent, which also takes
        /// an IDAEvent, is not visible from these declarations.
        /// </summary>
        [DispId(1610743963)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent AppTriggeredEvent();
        /// <summary>
        /// Two BSTR strings around one IDAEvent pointer. Null strings cross as null BSTRs.
        /// </summary>
        [DispId(1610743964)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAEvent ScriptCallback(
            [In()] [MarshalAs(UnmanagedType.BStr)] string obsolete1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent obsolete2_1, 
            [In()] [MarshalAs(UnmanagedType.BStr)] string obsolete3_2);
        /// <summary>
        /// Combines two IDAGeometry pointers. The VARIANT and restricted Ex forms below take any
        /// number of geometries.
        /// </summary>
        [DispId(1610743966)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry UnionGeometry(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAGeometry g1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAGeometry g2_1);
        /// <summary>
        /// Restricted count-then-reference form. imgs_0size gives the count, and imgs_0 is a
        /// by-reference IDAGeometry, so native code receives the address of one interface pointer.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743967)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry UnionGeometryArrayEx(
            [In()] int imgs_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref IDAGeometry imgs_0);
        /// <summary>
        /// VARIANT form of UnionGeometryArrayEx. A managed array in the object becomes a SAFEARRAY
        /// carrying its own length.
        /// </summary>
        [DispId(1610743968)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry UnionGeometryArray(
            [In()] [MarshalAs(UnmanagedType.Struct)] object imgs_0);
        /// <summary>
        /// Takes an IDAColor such as one made by ColorRgb and returns an IDAImage.
        /// </summary>
        [DispId(1610743971)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage SolidColorImage(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor col_0);
        /// <summary>
        /// Two collections, each with its own count: points_0size for the DAPoint2 reference and
        /// colors_1size for the IDAColor reference. Nothing here requires the two counts to match.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743972)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage GradientPolygonEx(
            [In()] int points_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0, 
            [In()] int colors_1size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref IDAColor colors_1);
        /// <summary>
        /// VARIANT form of GradientPolygonEx. The points and colours arrays carry their own
        /// lengths, and any check that they agree is made natively.
        /// </summary>
        [DispId(1610743973)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage GradientPolygon(
            [In()] [MarshalAs(UnmanagedType.Struct)] object points_0, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object colors_1);
        /// <summary>
        /// Inner and outer colours come first, then a count and a DAPoint2 reference, then a double
        /// fallOff. Restricted like the other Ex members.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743974)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientPolygonEx(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, 
            [In()] int points_2size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_2, 
            [In()] double fallOff_3);
        /// <summary>
        /// VARIANT counterpart of RadialGradientPolygonEx, keeping fallOff as a plain double.
        /// </summary>
        [DispId(1610743975)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientPolygon(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object points_2, 
            [In()] double fallOff_3);
        /// <summary>
        /// Same layout as RadialGradientPolygonEx except that fallOff is a DANumber pointer.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743976)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientPolygonAnimEx(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, 
            [In()] int points_2size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_2, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber fallOff_3);
        /// <summary>
        /// VARIANT points with a DANumber fallOff, the Anim counterpart of RadialGradientPolygon.
        /// </summary>
        [DispId(1610743977)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientPolygonAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object points_2, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber fallOff_3);
        /// <summary>
        /// Four IDAColor pointers in lowerLeft, upperLeft, upperRight, lowerRight order. All share
        /// one type, so a swapped pair compiles and only shows up in the result.
        /// </summary>
        [DispId(1610743978)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage GradientSquare(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lowerLeft_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor upperLeft_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor upperRight_2, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lowerRight_3);
        /// <summary>
        /// Inner and outer colours, then a double fallOff.
        /// </summary>
        [DispId(1610743979)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientSquare(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, 
            [In()] double fallOff_2);
        /// <summary>
        /// Replaces the double fallOff with a DANumber.
        /// </summary>
        [DispId(1610743980)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientSquareAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber fallOff_2);
        /// <summary>
        /// numEdges is declared as a double, not an int, so a fractional value reaches native code
        /// unchanged.
        /// </summary>
        [DispId(1610743981)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientRegularPoly(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, 
            [In()] double numEdges_2, 
            [In()] double fallOff_3);
        /// <summary>
        /// DANumber form of RadialGradientRegularPoly. Both numEdges and fallOff become pointers.
        /// </summary>
        [DispId(1610743982)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientRegularPolyAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber numEdges_2, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber fallOff_3);
        /// <summary>
        /// Start and stop colours followed by a double fallOff, the same shape as
        /// RadialGradientSquare.
        /// </summary>
        [DispId(1610743983)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage GradientHorizontal(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor start_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor stop_1, 
            [In()] double fallOff_2);
        /// <summary>
        /// DANumber fallOff form of GradientHorizontal.
        /// </summary>
        [DispId(1610743984)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage GradientHorizontalAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor start_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor stop_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber fallOff_2);
        /// <summary>
        /// Colour then double spacing. All hatch members share this shape, so the name alone picks
        /// the pattern.
        /// </summary>
        [DispId(1610743985)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchHorizontal(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] double spacing_1);
        /// <summary>
        /// DANumber spacing form of HatchHorizontal.
        /// </summary>
        [DispId(1610743986)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchHorizontalAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Same colour-and-double signature as HatchHorizontal.
        /// </summary>
        [DispId(1610743987)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchVertical(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] double spacing_1);
        /// <summary>
        /// DANumber form of HatchVertical.
        /// </summary>
        [DispId(1610743988)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchVerticalAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Colour and double spacing. A zero or negative spacing is not screened here.
        /// </summary>
        [DispId(1610743989)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchForwardDiagonal(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] double spacing_1);
        /// <summary>
        /// DANumber counterpart of HatchForwardDiagonal.
        /// </summary>
        [DispId(1610743990)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchForwardDiagonalAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Same colour-and-double shape as the other hatch members.
        /// </summary>
        [DispId(1610743991)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchBackwardDiagonal(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] double spacing_1);
        /// <summary>
        /// DANumber counterpart of HatchBackwardDiagonal.
        /// </summary>
        [DispId(1610743992)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchBackwardDiagonalAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Colour and double spacing, like the other hatch patterns.
        /// </summary>
        [DispId(1610743993)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchCross(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] double spacing_1);
        /// <summary>
        /// DANumber form of HatchCross.
        /// </summary>
        [DispId(1610743994)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchCrossAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Last of the double-spacing hatch members.
        /// </summary>
        [DispId(1610743995)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchDiagonalCross(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] double spacing_1);
        /// <summary>
        /// DANumber form of HatchDiagonalCross, closing the paired hatch group.
        /// </summary>
        [DispId(1610743996)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage HatchDiagonalCrossAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// top_0 comes first and bottom_1 second. Both are IDAImage pointers, so reversing them
        /// compiles and only the output shows the swap.
        /// </summary>
        [DispId(1610743997)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage Overlay(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAImage top_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAImage bottom_1);
        /// <summary>
        /// Restricted count-then-reference form taking imgs_0size and a by-reference IDAImage.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610743998)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage OverlayArrayEx(
            [In()] int imgs_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref IDAImage imgs_0);
        /// <summary>
        /// VARIANT form of OverlayArrayEx. The array's order is whatever order the caller builds it
        /// in.
        /// </summary>
        [DispId(1610743999)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage OverlayArray(
            [In()] [MarshalAs(UnmanagedType.Struct)] object imgs_0);
        /// <summary>
        /// Both fullcone and cutoff are DANumber pointers.
        /// </summary>
        [DispId(1610744003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry SpotLightAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber fullcone_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber cutoff_1);
        /// <summary>
        /// Mixed form: fullcone stays a DANumber while cutoff is a double, so this is not a pure
        /// double counterpart of SpotLightAnim.
        /// </summary>
        [DispId(1610744004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry SpotLight(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber fullcone_0, 
            [In()] double cutoff_1);
        /// <summary>
        /// Two DAMatte pointers in m1 then m2 order, returning a DAMatte.
        /// </summary>
        [DispId(1610744018)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAMatte UnionMatte(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAMatte m1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAMatte m2_1);
        /// <summary>
        /// Same two-matte signature as UnionMatte.
        /// </summary>
        [DispId(1610744019)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAMatte IntersectMatte(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAMatte m1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAMatte m2_1);
        /// <summary>
        /// Same signature again. The argument order is positional, so m1 and m2 must be passed in
        /// the intended order.
        /// </summary>
        [DispId(1610744020)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAMatte DifferenceMatte(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAMatte m1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAMatte m2_1);
        /// <summary>
        /// Takes one DAPath2, for example from Rect or Oval, and returns a DAMatte.
        /// </summary>
        [DispId(1610744021)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAMatte FillMatte(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 p_0);
        /// <summary>
        /// Takes the text as a DAString pointer, not a BSTR, plus an IDAFontStyle such as one
        /// returned by Font.
        /// </summary>
        [DispId(1610744022)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAMatte TextMatte(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAString str_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// An IDAImage and a double depth give a DAMontage.
        /// </summary>
        [DispId(1610744024)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAMontage ImageMontage(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAImage im_0, 
            [In()] double depth_1);
        /// <summary>
        /// DANumber depth form of ImageMontage.
        /// </summary>
        [DispId(1610744025)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAMontage ImageMontageAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAImage im_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber depth_1);
        /// <summary>
        /// Combines two DAMontage pointers. UnionMontageArray further down takes a VARIANT of them.
        /// </summary>
        [DispId(1610744026)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAMontage UnionMontage(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAMontage m1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAMontage m2_1);
        /// <summary>
        /// Joins two DAPath2 pointers in p1 then p2 order.
        /// </summary>
        [DispId(1610744027)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 Concat(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 p1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPath2 p2_1);
        /// <summary>
        /// Restricted count-then-reference form for paths, taking paths_0size and a by-reference
        /// DAPath2.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610744028)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 ConcatArrayEx(
            [In()] int paths_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAPath2 paths_0);
        /// <summary>
        /// VARIANT form of ConcatArrayEx. The path order follows the array order.
        /// </summary>
        [DispId(1610744029)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 ConcatArray(
            [In()] [MarshalAs(UnmanagedType.Struct)] object paths_0);
        /// <summary>
        /// Two DAPoint2 pointers, p1 then p2, give a DAPath2. Points can come from Point2 or
        /// Point2Polar.
        /// </summary>
        [DispId(1610744030)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 Line(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 p1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 p2_1);
        /// <summary>
        /// Takes a single DAPoint2 and returns a DAPath2.
        /// </summary>
        [DispId(1610744031)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 Ray(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 pt_0);
        /// <summary>
        /// Text as a DAString pointer with an IDAFontStyle. StringPath below takes a plain string.
        /// </summary>
        [DispId(1610744032)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 StringPathAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAString str_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// Text crosses as a BSTR, so a null string becomes a null BSTR. The font style is still an
        /// interface pointer.
        /// </summary>
        [DispId(1610744033)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 StringPath(
            [In()] [MarshalAs(UnmanagedType.BStr)] string str_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// Restricted count-then-reference form taking points_0size and a by-reference DAPoint2.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610744034)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 PolylineEx(
            [In()] int points_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0);
        /// <summary>
        /// VARIANT form of PolylineEx. A managed array of points travels as a SAFEARRAY.
        /// </summary>
        [DispId(1610744035)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 Polyline(
            [In()] [MarshalAs(UnmanagedType.Struct)] object points_0);
        /// <summary>
        /// Points and codes each have their own count. The codes are DANumber references, not ints,
        /// and nothing here requires the counts to agree.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610744036)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 PolydrawPathEx(
            [In()] int points_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0, 
            [In()] int codes_1size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber codes_1);
        /// <summary>
        /// VARIANT form of PolydrawPathEx. Both arrays carry their own lengths.
        /// </summary>
        [DispId(1610744037)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 PolydrawPath(
            [In()] [MarshalAs(UnmanagedType.Struct)] object points_0, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object codes_1);
        /// <summary>
        /// Four doubles in startAngle, endAngle, arcWidth, arcHeight order. All share one type, so
        /// misordered arguments compile.
        /// </summary>
        [DispId(1610744038)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 ArcRadians(
            [In()] double startAngle_0, 
            [In()] double endAngle_1, 
            [In()] double arcWidth_2, 
            [In()] double arcHeight_3);
        /// <summary>
        /// DANumber form of ArcRadians with the same four positions.
        /// </summary>
        [DispId(1610744039)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 ArcRadiansAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber startAngle_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber endAngle_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber arcWidth_2, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber arcHeight_3);
        /// <summary>
        /// Same four-double signature as ArcRadians. Passing a radian value here, or a degree value
        /// there, is not caught by the compiler.
        /// </summary>
        [DispId(1610744040)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 ArcDegrees(
            [In()] double startAngle_0, 
            [In()] double endAngle_1, 
            [In()] double arcWidth_2, 
            [In()] double arcHeight_3);
        /// <summary>
        /// Four doubles in the same order as ArcRadians, returning a DAPath2.
        /// </summary>
        [DispId(1610744041)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 PieRadians(
            [In()] double startAngle_0, 
            [In()] double endAngle_1, 
            [In()] double arcWidth_2, 
            [In()] double arcHeight_3);
        /// <summary>
        /// DANumber form of PieRadians.
        /// </summary>
        [DispId(1610744042)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 PieRadiansAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber startAngle_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber endAngle_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber arcWidth_2, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber arcHeight_3);
        /// <summary>
        /// Same four-double layout as PieRadians, with the same risk of mixing it up with the
        /// radian member.
        /// </summary>
        [DispId(1610744043)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 PieDegrees(
            [In()] double startAngle_0, 
            [In()] double endAngle_1, 
            [In()] double arcWidth_2, 
            [In()] double arcHeight_3);
        /// <summary>
        /// Two doubles, width then height.
        /// </summary>
        [DispId(1610744044)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 Oval(
            [In()] double width_0, 
            [In()] double height_1);
        /// <summary>
        /// DANumber form of Oval.
        /// </summary>
        [DispId(1610744045)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 OvalAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber width_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber height_1);
        /// <summary>
        /// Two doubles, width then height, matching Oval's shape.
        /// </summary>
        [DispId(1610744046)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 Rect(
            [In()] double width_0, 
            [In()] double height_1);
        /// <summary>
        /// DANumber form of Rect.
        /// </summary>
        [DispId(1610744047)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 RectAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber width_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber height_1);
        /// <summary>
        /// Width and height followed by the corner arc width and height, all as doubles.
        /// </summary>
        [DispId(1610744048)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 RoundRect(
            [In()] double width_0, 
            [In()] double height_1, 
            [In()] double cornerArcWidth_2, 
            [In()] double cornerArcHeight_3);
        /// <summary>
        /// DANumber form of RoundRect with the same four positions.
        /// </summary>
        [DispId(1610744049)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 RoundRectAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber width_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber height_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber cornerArcWidth_2, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber cornerArcHeight_3);
        /// <summary>
        /// Restricted form with a DAPoint2 count and reference followed by a DANumber knot count
        /// and reference. The two counts are passed independently.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610744050)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 CubicBSplinePathEx(
            [In()] int points_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0, 
            [In()] int knots_1size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber knots_1);
        /// <summary>
        /// VARIANT form of CubicBSplinePathEx.
        /// </summary>
        [DispId(1610744051)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 CubicBSplinePath(
            [In()] [MarshalAs(UnmanagedType.Struct)] object points_0, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object knots_1);
        /// <summary>
        /// Same DAString and IDAFontStyle signature as StringPathAnim.
        /// </summary>
        [DispId(1610744052)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 TextPath(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAString obsolete1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAFontStyle obsolete2_1);
        /// <summary>
        /// Restricted count-then-reference form for sounds, taking snds_0size and a by-reference
        /// DASound.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610744054)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DASound MixArrayEx(
            [In()] int snds_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DASound snds_0);
        /// <summary>
        /// VARIANT form of MixArrayEx. A single-element array is passed the same way as a longer
        /// one.
        /// </summary>
        [DispId(1610744055)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DASound MixArray(
            [In()] [MarshalAs(UnmanagedType.Struct)] object snds_0);
        /// <summary>
        /// Takes the face name as a DAString, the size as a DANumber and an IDAColor.
        /// </summary>
        [DispId(1610744058)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAFontStyle FontAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAString str_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber size_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor col_2);
        /// <summary>
        /// Takes the face name as a BSTR and the size as a double, with the colour still an
        /// interface pointer. The result can be passed as fs_1 to StringImage, StringPath or
        /// TextMatte.
        /// </summary>
        [DispId(1610744059)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAFontStyle Font(
            [In()] [MarshalAs(UnmanagedType.BStr)] string str_0, 
            [In()] double size_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAColor col_2);
        /// <summary>
        /// A DAString and an IDAFontStyle give an IDAImage.
        /// </summary>
        [DispId(1610744060)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage StringImageAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAString str_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// BSTR form of StringImageAnim.
        /// </summary>
        [DispId(1610744061)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage StringImage(
            [In()] [MarshalAs(UnmanagedType.BStr)] string str_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// Same DAString and IDAFontStyle signature as StringImageAnim.
        /// </summary>
        [DispId(1610744062)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage TextImageAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAString obsoleted1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAFontStyle obsoleted2_1);
        /// <summary>
        /// Same BSTR and IDAFontStyle signature as StringImage.
        /// </summary>
        [DispId(1610744063)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage TextImage(
            [In()] [MarshalAs(UnmanagedType.BStr)] string obsoleted1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAFontStyle obsoleted2_1);
        /// <summary>
        /// Two DANumber components, x then y, returning a DAVector2.
        /// </summary>
        [DispId(1610744068)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Vector2Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber x_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber y_1);
        /// <summary>
        /// Double form of Vector2Anim.
        /// </summary>
        [DispId(1610744069)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Vector2(
            [In()] double x_0, 
            [In()] double y_1);
        /// <summary>
        /// Same x and y DANumber shape as Vector2Anim, but returns a DAPoint2.
        /// </summary>
        [DispId(1610744070)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 Point2Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber x_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber y_1);
        /// <summary>
        /// Double form returning a DAPoint2. Point2 and Vector2 share argument types, so calling
        /// the wrong one compiles.
        /// </summary>
        [DispId(1610744071)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 Point2(
            [In()] double x_0, 
            [In()] double y_1);
        /// <summary>
        /// theta comes first and radius second, both as DANumber pointers.
        /// </summary>
        [DispId(1610744072)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Vector2PolarAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber theta_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber radius_1);
        /// <summary>
        /// Double form of Vector2PolarAnim.
        /// </summary>
        [DispId(1610744073)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Vector2Polar(
            [In()] double theta_0, 
            [In()] double radius_1);
        /// <summary>
        /// Same two-double signature as Vector2Polar, so nothing stops a radian value being passed
        /// here or a degree value there.
        /// </summary>
        [DispId(1610744074)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Vector2PolarDegrees(
            [In()] double theta_0, 
            [In()] double radius_1);
        /// <summary>
        /// Polar DANumber form returning a DAPoint2.
        /// </summary>
        [DispId(1610744075)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 Point2PolarAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber theta_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber radius_1);
        /// <summary>
        /// Double polar form returning a DAPoint2. No Degrees variant for points is declared here.
        /// </summary>
        [DispId(1610744076)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 Point2Polar(
            [In()] double theta_0, 
            [In()] double radius_1);
        /// <summary>
        /// Two DAVector2 pointers give a DANumber.
        /// </summary>
        [DispId(1610744077)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber DotVector2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 v_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 u_1);
        /// <summary>
        /// Single DAVector2 in and out.
        /// </summary>
        [DispId(1610744078)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 NegVector2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 v_0);
        /// <summary>
        /// v1 then v2, both DAVector2. Swapping them compiles.
        /// </summary>
        [DispId(1610744079)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 SubVector2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 v1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 v2_1);
        /// <summary>
        /// Same two-vector signature as SubVector2.
        /// </summary>
        [DispId(1610744080)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 AddVector2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 v1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 v2_1);
        /// <summary>
        /// A point first and a vector second give a DAPoint2, so the argument types fix the order.
        /// </summary>
        [DispId(1610744081)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 AddPoint2Vector(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 v_1);
        /// <summary>
        /// Same point-then-vector layout as AddPoint2Vector.
        /// </summary>
        [DispId(1610744082)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 SubPoint2Vector(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 v_1);
        /// <summary>
        /// Two DAPoint2 pointers give a DAVector2, not a point. This is the member that turns a
        /// pair of points into a vector.
        /// </summary>
        [DispId(1610744083)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 SubPoint2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 p1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 p2_1);
        /// <summary>
        /// Two DAPoint2 pointers give a DANumber.
        /// </summary>
        [DispId(1610744084)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber DistancePoint2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 q_1);
        /// <summary>
        /// Same signature as DistancePoint2.
        /// </summary>
        [DispId(1610744085)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber DistanceSquaredPoint2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 q_1);
        /// <summary>
        /// x, y, z DANumber components returning a DAVector3.
        /// </summary>
        [DispId(1610744091)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Vector3Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber x_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber y_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber z_2);
        /// <summary>
        /// Double form of Vector3Anim.
        /// </summary>
        [DispId(1610744092)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Vector3(
            [In()] double x_0, 
            [In()] double y_1, 
            [In()] double z_2);
        /// <summary>
        /// Same three-DANumber shape as Vector3Anim, returning a DAPoint3.
        /// </summary>
        [DispId(1610744093)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 Point3Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber x_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber y_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber z_2);
        /// <summary>
        /// Double form returning a DAPoint3, sharing argument types with Vector3.
        /// </summary>
        [DispId(1610744094)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 Point3(
            [In()] double x_0, 
            [In()] double y_1, 
            [In()] double z_2);
        /// <summary>
        /// The angle parameters are named xyAngle then yzAngle. Only their positions reach native
        /// code.
        /// </summary>
        [DispId(1610744095)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Vector3SphericalAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber xyAngle_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber yzAngle_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber radius_2);
        /// <summary>
        /// Double form of Vector3SphericalAnim with the same order.
        /// </summary>
        [DispId(1610744096)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Vector3Spherical(
            [In()] double xyAngle_0, 
            [In()] double yzAngle_1, 
            [In()] double radius_2);
        /// <summary>
        /// The angle parameter names here are zxAngle then xyAngle, not the xyAngle and yzAngle of
        /// the vector members, so code written against one must not assume the other's positions.
        /// </summary>
        [DispId(1610744097)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 Point3SphericalAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber zxAngle_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber xyAngle_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber radius_2);
        /// <summary>
        /// Double form of Point3SphericalAnim, keeping its zxAngle, xyAngle, radius order.
        /// </summary>
        [DispId(1610744098)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 Point3Spherical(
            [In()] double zxAngle_0, 
            [In()] double xyAngle_1, 
            [In()] double radius_2);
        /// <summary>
        /// Two DAVector3 pointers give a DANumber.
        /// </summary>
        [DispId(1610744099)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber DotVector3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 u_1);
        /// <summary>
        /// Two DAVector3 pointers give a DAVector3. Operand order is positional.
        /// </summary>
        [DispId(1610744100)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 CrossVector3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 u_1);
        /// <summary>
        /// Single DAVector3 in and out.
        /// </summary>
        [DispId(1610744101)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 NegVector3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v_0);
        /// <summary>
        /// v1 then v2. Swapping them compiles unchanged.
        /// </summary>
        [DispId(1610744102)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 SubVector3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v2_1);
        /// <summary>
        /// Same two-vector signature as SubVector3.
        /// </summary>
        [DispId(1610744103)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 AddVector3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v2_1);
        /// <summary>
        /// Point then vector give a DAPoint3. The differing types fix the argument order.
        /// </summary>
        [DispId(1610744104)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 AddPoint3Vector(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v_1);
        /// <summary>
        /// Same point-then-vector layout as AddPoint3Vector.
        /// </summary>
        [DispId(1610744105)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 SubPoint3Vector(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 v_1);
        /// <summary>
        /// Two DAPoint3 pointers give a DAVector3.
        /// </summary>
        [DispId(1610744106)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 SubPoint3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 p1_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 p2_1);
        /// <summary>
        /// Two DAPoint3 pointers give a DANumber.
        /// </summary>
        [DispId(1610744107)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber DistancePoint3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 q_1);
        /// <summary>
        /// Same signature as DistancePoint3.
        /// </summary>
        [DispId(1610744108)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber DistanceSquaredPoint3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 q_1);
        /// <summary>
        /// tx, ty, tz DANumber pointers give a DATransform3.
        /// </summary>
        [DispId(1610744110)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Translate3Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber tx_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber ty_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber tz_2);
        /// <summary>
        /// Double form of Translate3Anim.
        /// </summary>
        [DispId(1610744111)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Translate3(
            [In()] double tx_0, 
            [In()] double ty_1, 
            [In()] double tz_2);
        /// <summary>
        /// Identical signature to Translate3, so the compiler cannot catch a call to one meant for
        /// the other.
        /// </summary>
        [DispId(1610744112)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Translate3Rate(
            [In()] double tx_0, 
            [In()] double ty_1, 
            [In()] double tz_2);
        /// <summary>
        /// One DAVector3 replaces the three separate components.
        /// </summary>
        [DispId(1610744113)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Translate3Vector(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 delta_0);
        /// <summary>
        /// Takes a single DAPoint3 named new_origin_0 instead of a vector.
        /// </summary>
        [DispId(1610744114)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Translate3Point(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 new_origin_0);
        /// <summary>
        /// Three DANumber scale factors in x, y, z order.
        /// </summary>
        [DispId(1610744115)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Scale3Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber x_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber y_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber z_2);
        /// <summary>
        /// Double form of Scale3Anim. A zero factor is not screened here.
        /// </summary>
        [DispId(1610744116)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Scale3(
            [In()] double x_0, 
            [In()] double y_1, 
            [In()] double z_2);
        /// <summary>
        /// Same three-double signature as Scale3.
        /// </summary>
        [DispId(1610744117)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Scale3Rate(
            [In()] double x_0, 
            [In()] double y_1, 
            [In()] double z_2);
        /// <summary>
        /// One DAVector3 holds all three factors.
        /// </summary>
        [DispId(1610744118)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Scale3Vector(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 scale_vec_0);
        /// <summary>
        /// A single DANumber factor returning a DATransform3.
        /// </summary>
        [DispId(1610744119)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Scale3UniformAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber uniform_scale_0);
        /// <summary>
        /// Double form of Scale3UniformAnim.
        /// </summary>
        [DispId(1610744120)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Scale3Uniform(
            [In()] double uniform_scale_0);
        /// <summary>
        /// Same single-double signature as Scale3Uniform.
        /// </summary>
        [DispId(1610744121)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Scale3UniformRate(
            [In()] double uniform_scale_0);
        /// <summary>
        /// The axis comes first as a DAVector3, then the angle as a DANumber.
        /// </summary>
        [DispId(1610744122)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Rotate3Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber angle_1);
        /// <summary>
        /// Keeps the DAVector3 axis but takes the angle as a double.
        /// </summary>
        [DispId(1610744123)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Rotate3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, 
            [In()] double angle_1);
        /// <summary>
        /// Same signature as Rotate3.
        /// </summary>
        [DispId(1610744124)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Rotate3Rate(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, 
            [In()] double angle_1);
        /// <summary>
        /// Same signature as Rotate3. Only the member chosen decides how the number is read.
        /// </summary>
        [DispId(1610744125)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Rotate3Degrees(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, 
            [In()] double angle_1);
        /// <summary>
        /// Same DAVector3-and-double signature as the other Rotate3 members.
        /// </summary>
        [DispId(1610744126)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Rotate3RateDegrees(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, 
            [In()] double angle_1);
        /// <summary>
        /// Two DANumber pointers named a and b.
        /// </summary>
        [DispId(1610744127)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 XShear3Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Double form of XShear3Anim.
        /// </summary>
        [DispId(1610744128)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 XShear3(
            [In()] double a_0, 
            [In()] double b_1);
        /// <summary>
        /// Same two-double signature as XShear3.
        /// </summary>
        [DispId(1610744129)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 XShear3Rate(
            [In()] double a_0, 
            [In()] double b_1);
        /// <summary>
        /// Two DANumber pointers, named c and d here.
        /// </summary>
        [DispId(1610744130)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 YShear3Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber c_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber d_1);
        /// <summary>
        /// Double form of YShear3Anim.
        /// </summary>
        [DispId(1610744131)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 YShear3(
            [In()] double c_0, 
            [In()] double d_1);
        /// <summary>
        /// Same signature as YShear3.
        /// </summary>
        [DispId(1610744132)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 YShear3Rate(
            [In()] double c_0, 
            [In()] double d_1);
        /// <summary>
        /// Two DANumber pointers, named e and f.
        /// </summary>
        [DispId(1610744133)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 ZShear3Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber e_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber f_1);
        /// <summary>
        /// Double form of ZShear3Anim.
        /// </summary>
        [DispId(1610744134)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 ZShear3(
            [In()] double e_0, 
            [In()] double f_1);
        /// <summary>
        /// Same signature as ZShear3, closing the three-dimensional shear group.
        /// </summary>
        [DispId(1610744135)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 ZShear3Rate(
            [In()] double e_0, 
            [In()] double f_1);
        /// <summary>
        /// Restricted form with m_0size and a by-reference DANumber. The count is passed as given,
        /// and nothing on the managed side checks it against a matrix size.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610744136)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Transform4x4AnimEx(
            [In()] int m_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber m_0);
        /// <summary>
        /// VARIANT form of Transform4x4AnimEx. The element count comes from the SAFEARRAY.
        /// </summary>
        [DispId(1610744137)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Transform4x4Anim(
            [In()] [MarshalAs(UnmanagedType.Struct)] object m_0);
        /// <summary>
        /// Two DATransform3 pointers in a_0 then b_1 order. Both share one type, so reversed
        /// arguments compile.
        /// </summary>
        [DispId(1610744138)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Compose3(
            [In()] [MarshalAs(UnmanagedType.Interface)] DATransform3 a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DATransform3 b_1);
        /// <summary>
        /// Restricted count-then-reference form taking xfs_0size and a by-reference DATransform3.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610744139)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Compose3ArrayEx(
            [In()] int xfs_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DATransform3 xfs_0);
        /// <summary>
        /// VARIANT form of Compose3ArrayEx. The transforms are used in the array's order.
        /// </summary>
        [DispId(1610744140)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Compose3Array(
            [In()] [MarshalAs(UnmanagedType.Struct)] object xfs_0);
        /// <summary>
        /// The to point comes first and the from point second, the reverse of their order in the
        /// method name, followed by the up vector.
        /// </summary>
        [DispId(1610744141)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 LookAtFrom(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 to_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 from_1, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 up_2);
        /// <summary>
        /// tx and ty DANumber pointers give a DATransform2.
        /// </summary>
        [DispId(1610744143)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Translate2Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber tx_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber ty_1);
        /// <summary>
        /// Double form of Translate2Anim.
        /// </summary>
        [DispId(1610744144)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Translate2(
            [In()] double tx_0, 
            [In()] double ty_1);
        /// <summary>
        /// Same two-double signature as Translate2.
        /// </summary>
        [DispId(1610744145)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Translate2Rate(
            [In()] double tx_0, 
            [In()] double ty_1);
        /// <summary>
        /// One DAVector2 replaces the two components.
        /// </summary>
        [DispId(1610744146)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Translate2Vector(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 delta_0);
        /// <summary>
        /// Takes a single DAPoint2.
        /// </summary>
        [DispId(1610744147)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Translate2Point(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint2 pos_0);
        /// <summary>
        /// Two DANumber scale factors, x then y.
        /// </summary>
        [DispId(1610744148)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Scale2Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber x_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber y_1);
        /// <summary>
        /// Double form of Scale2Anim.
        /// </summary>
        [DispId(1610744149)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Scale2(
            [In()] double x_0, 
            [In()] double y_1);
        /// <summary>
        /// Same signature as Scale2.
        /// </summary>
        [DispId(1610744150)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Scale2Rate(
            [In()] double x_0, 
            [In()] double y_1);
        /// <summary>
        /// Same DAVector2-to-DATransform2 signature as Scale2Vector, the next member. Each keeps
        /// its own slot and dispatch ID.
        /// </summary>
        [DispId(1610744151)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Scale2Vector2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 obsoleteMethod_0);
        /// <summary>
        /// Same signature as Scale2Vector2 above.
        /// </summary>
        [DispId(1610744152)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Scale2Vector(
            [In()] [MarshalAs(UnmanagedType.Interface)] DAVector2 scale_vec_0);
        /// <summary>
        /// A single DANumber factor.
        /// </summary>
        [DispId(1610744153)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Scale2UniformAnim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber uniform_scale_0);
        /// <summary>
        /// Double form of Scale2UniformAnim.
        /// </summary>
        [DispId(1610744154)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Scale2Uniform(
            [In()] double uniform_scale_0);
        /// <summary>
        /// Same single-double signature as Scale2Uniform.
        /// </summary>
        [DispId(1610744155)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Scale2UniformRate(
            [In()] double uniform_scale_0);
        /// <summary>
        /// One DANumber angle gives a DATransform2.
        /// </summary>
        [DispId(1610744156)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Rotate2Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber angle_0);
        /// <summary>
        /// Double form of Rotate2Anim.
        /// </summary>
        [DispId(1610744157)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Rotate2(
            [In()] double angle_0);
        /// <summary>
        /// Same single-double signature as Rotate2.
        /// </summary>
        [DispId(1610744158)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Rotate2Rate(
            [In()] double angle_0);
        /// <summary>
        /// Same single-double signature again. Only the member chosen decides how the angle is
        /// read.
        /// </summary>
        [DispId(1610744159)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Rotate2Degrees(
            [In()] double angle_0);
        /// <summary>
        /// Last of the single-double Rotate2 members.
        /// </summary>
        [DispId(1610744160)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Rotate2RateDegrees(
            [In()] double angle_0);
        /// <summary>
        /// One DANumber argument named arg_0.
        /// </summary>
        [DispId(1610744161)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 XShear2Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber arg_0);
        /// <summary>
        /// Double form of XShear2Anim.
        /// </summary>
        [DispId(1610744162)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 XShear2(
            [In()] double arg_0);
        /// <summary>
        /// Same signature as XShear2.
        /// </summary>
        [DispId(1610744163)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 XShear2Rate(
            [In()] double arg_0);
        /// <summary>
        /// One DANumber argument, mirroring XShear2Anim.
        /// </summary>
        [DispId(1610744164)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 YShear2Anim(
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber arg_0);
        /// <summary>
        /// Double form of YShear2Anim.
        /// </summary>
        [DispId(1610744165)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 YShear2(
            [In()] double arg_0);
        /// <summary>
        /// Same signature as YShear2.
        /// </summary>
        [DispId(1610744166)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 YShear2Rate(
            [In()] double arg_0);
        /// <summary>
        /// Restricted form with m_0size and a by-reference DANumber, the two-dimensional
        /// counterpart of Transform4x4AnimEx.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610744167)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Transform3x2AnimEx(
            [In()] int m_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber m_0);
        /// <summary>
        /// VARIANT form of Transform3x2AnimEx.
        /// </summary>
        [DispId(1610744168)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Transform3x2Anim(
            [In()] [MarshalAs(UnmanagedType.Struct)] object m_0);
        /// <summary>
        /// Two DATransform2 pointers in a_0 then b_1 order.
        /// </summary>
        [DispId(1610744169)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Compose2(
            [In()] [MarshalAs(UnmanagedType.Interface)] DATransform2 a_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DATransform2 b_1);
        /// <summary>
        /// Restricted count-then-reference form taking xfs_0size and a by-reference DATransform2.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610744170)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Compose2ArrayEx(
            [In()] int xfs_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DATransform2 xfs_0);
        /// <summary>
        /// VARIANT form of Compose2ArrayEx.
        /// </summary>
        [DispId(1610744171)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Compose2Array(
            [In()] [MarshalAs(UnmanagedType.Struct)] object xfs_0);
        /// <summary>
        /// Takes one VARIANT named obsolete1 and returns a DATuple, a different slot from the
        /// DATuple method above.
        /// </summary>
        [DispId(1610744172)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATuple Tuple(
            [In()] [MarshalAs(UnmanagedType.Struct)] object obsolete1);
        /// <summary>
        /// Takes one VARIANT and returns an IDAArray, a different slot from DAArray.
        /// </summary>
        [DispId(1610744173)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAArray Array(
            [In()] [MarshalAs(UnmanagedType.Struct)] object obsolete1);
        /// <summary>
        /// The dispatch IDs move to a new, higher range here. visual is a bare IUnknown, so any COM
        /// object passes the managed signature.
        /// </summary>
        [DispId(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry ImportDirect3DRMVisual(
            [In()] [MarshalAs(UnmanagedType.IUnknown)] object visual);
        /// <summary>
        /// Restricted form: an IUnknown transform, a count with a by-reference DABehavior, then a
        /// DANumber evaluator.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDADXTransformResult ApplyDXTransformEx(
            [In()] [MarshalAs(UnmanagedType.IUnknown)] object theXf, 
            [In()] int numInputs, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DABehavior inputs, 
            [In()] [MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Every argument, including the transform and the evaluator, is a VARIANT here. The
        /// managed side therefore accepts any object for each, where ApplyDXTransformEx requires
        /// specific interfaces.
        /// </summary>
        [DispId(1610809346)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDADXTransformResult ApplyDXTransform(
            [In()] [MarshalAs(UnmanagedType.Struct)] object varXf, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object inputs, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object evaluator);
        /// <summary>
        /// Takes a double start value and returns a DANumber.
        /// </summary>
        [DispId(1610809347)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber ModifiableNumber(
            [In()] double initVal);
        /// <summary>
        /// The start value crosses as a BSTR, and a null string becomes a null BSTR.
        /// </summary>
        [DispId(1610809348)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAString ModifiableString(
            [In()] [MarshalAs(UnmanagedType.BStr)] string initVal);
        /// <summary>
        /// Same count-then-reference layout as DAArrayEx plus a trailing 32-bit unsigned dwFlags.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610809349)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAArray DAArrayEx2(
            [In()] int s, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DABehavior pBvrs, 
            [In()] uint dwFlags);
        /// <summary>
        /// VARIANT form of DAArrayEx2. dwFlags stays a uint by value.
        /// </summary>
        [DispId(1610809350)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAArray DAArray2(
            [In()] [MarshalAs(UnmanagedType.Struct)] object bvrs, 
            [In()] uint dwFlags);
        /// <summary>
        /// Sixteen positional arguments: the url, an int wrapType, three doubles each for origin, z
        /// axis and y axis, two each for texture origin and scale, and a uint Flags. Fifteen share
        /// numeric types, so a misplaced value compiles. For example, an origin of 0, 0, 0, a z
        /// axis of 0, 0, 1, a y axis of 0, 1, 0 and a texture scale of 1, 1 fill positions three
        /// through nine and fourteen and fifteen.
        /// </summary>
        [DispId(1610809351)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry ImportGeometryWrapped(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url, 
            [In()] int wrapType, 
            [In()] double originX, 
            [In()] double originY, 
            [In()] double originZ, 
            [In()] double zAxisX, 
            [In()] double zAxisY, 
            [In()] double zAxisZ, 
            [In()] double yAxisX, 
            [In()] double yAxisY, 
            [In()] double yAxisZ, 
            [In()] double texOriginX, 
            [In()] double texOriginY, 
            [In()] double texScaleX, 
            [In()] double texScaleY, 
            [In()] uint Flags);
        /// <summary>
        /// Same sixteen arguments as ImportGeometryWrapped plus a final IDAGeometry pointer,
        /// seventeen in all. It returns a DAImportationResult rather than the geometry.
        /// </summary>
        [DispId(1610809352)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportGeometryWrappedAsync(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url, 
            [In()] int wrapType, 
            [In()] double originX, 
            [In()] double originY, 
            [In()] double originZ, 
            [In()] double zAxisX, 
            [In()] double zAxisY, 
            [In()] double zAxisZ, 
            [In()] double yAxisX, 
            [In()] double yAxisY, 
            [In()] double yAxisZ, 
            [In()] double texOriginX, 
            [In()] double texOriginY, 
            [In()] double texScaleX, 
            [In()] double texScaleY, 
            [In()] uint Flags, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAGeometry pGeoStandIn);
        /// <summary>
        /// Same wrapping arguments as ImportGeometryWrapped, with a bare IUnknown visual in place
        /// of the url string.
        /// </summary>
        [DispId(1610809353)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry ImportDirect3DRMVisualWrapped(
            [In()] [MarshalAs(UnmanagedType.IUnknown)] object visual, 
            [In()] int wrapType, 
            [In()] double originX, 
            [In()] double originY, 
            [In()] double originZ, 
            [In()] double zAxisX, 
            [In()] double zAxisY, 
            [In()] double zAxisZ, 
            [In()] double yAxisX, 
            [In()] double yAxisY, 
            [In()] double yAxisZ, 
            [In()] double texOriginX, 
            [In()] double texOriginY, 
            [In()] double texScaleX, 
            [In()] double texScaleY, 
            [In()] uint Flags);
        /// <summary>
        /// Like UntilNotify but with a BSTR scriptlet in the last position instead of an
        /// IDAUntilNotifier pointer.
        /// </summary>
        [DispId(1610809354)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior UntilNotifyScript(
            [In()] [MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, 
            [In()] [MarshalAs(UnmanagedType.Interface)] IDAEvent event_1, 
            [In()] [MarshalAs(UnmanagedType.BStr)] string scriptlet_2);
        /// <summary>
        /// Restricted count-then-reference form taking mtgs_0size and a by-reference DAMontage.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610809356)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAMontage UnionMontageArrayEx(
            [In()] int mtgs_0size, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DAMontage mtgs_0);
        /// <summary>
        /// VARIANT form of UnionMontageArrayEx.
        /// </summary>
        [DispId(1610809357)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAMontage UnionMontageArray(
            [In()] [MarshalAs(UnmanagedType.Struct)] object mtgs_0);
        /// <summary>
        /// The url crosses as a BSTR and the result is a DAImportationResult, matching
        /// ImportSound's signature.
        /// </summary>
        [DispId(1610874880)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportSoundStream(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Same signature as ImportMovie.
        /// </summary>
        [DispId(1610874881)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportMovieStream(
            [In()] [MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Restricted form taking the count sz and a by-reference DABehavior.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610874882)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SequenceArrayEx(
            [In()] int sz, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DABehavior bvrs_0);
        /// <summary>
        /// VARIANT form of SequenceArrayEx. The behaviour order is the array's order.
        /// </summary>
        [DispId(1610874883)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SequenceArray(
            [In()] [MarshalAs(UnmanagedType.Struct)] object bvrs_0);
        /// <summary>
        /// An int triangle count followed by four VARIANTs for positions, normals, UVs and indices.
        /// No relation between the count and the array lengths is checked on the managed side.
        /// </summary>
        [DispId(1610874885)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry TriMesh(
            [In()] int nTriangles, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object positions, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object normals, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object UVs, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object indices);
        /// <summary>
        /// Floats and ints are blittable, so each ref passes the address of the managed variable.
        /// Passing ref to the first element of a float[] or int[] gives native code that element's
        /// address. Each of the four data references has its own count, and [In] keeps the call
        /// inbound only.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610874886)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry TriMeshEx(
            [In()] int nTriangles, 
            [In()] int nPositions, 
            [In()] ref float positions, 
            [In()] int nNormals, 
            [In()] ref float normals, 
            [In()] int nUVs, 
            [In()] ref float UVs, 
            [In()] int nIndices, 
            [In()] ref int indices);
        /// <summary>
        /// Two VARIANTs, offsets then colours. Their lengths travel inside the SAFEARRAYs.
        /// </summary>
        [DispId(1610874887)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientMulticolor(
            [In()] [MarshalAs(UnmanagedType.Struct)] object offsets, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object colors);
        /// <summary>
        /// Restricted form: nOffsets with a DANumber reference, then nColors with an IDAColor
        /// reference. The two counts are independent ints.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610874888)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientMulticolorEx(
            [In()] int nOffsets, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber offsets, 
            [In()] int nColors, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref IDAColor colors);
        /// <summary>
        /// Same VARIANT signature as RadialGradientMulticolor.
        /// </summary>
        [DispId(1610874889)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage LinearGradientMulticolor(
            [In()] [MarshalAs(UnmanagedType.Struct)] object offsets, 
            [In()] [MarshalAs(UnmanagedType.Struct)] object colors);
        /// <summary>
        /// Same count-then-reference layout as RadialGradientMulticolorEx, returning an IDAImage.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(1610874890)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage LinearGradientMulticolorEx(
            [In()] int nOffsets, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref DANumber offsets, 
            [In()] int nColors, 
            [In()] [MarshalAs(UnmanagedType.Interface)] ref IDAColor colors);
    }
}

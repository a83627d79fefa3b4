/*
 * Declares the managed view of a native COM dual interface, identified by the GUID below, whose
 * methods take plain values, strings or other DA interfaces and return DA interfaces. None of the
 * methods has a managed body. The runtime forwards each call through a runtime callable wrapper to
 * the native object. Strings travel as BSTRs, DA values as interface pointers, and arrays either
 * as one VARIANT or as a count plus a by-reference element. Results of one call are meant to be
 * passed back in as arguments to others, so values are built by nesting calls. Declaration order
 * fixes vtable slots for early-bound calls, while DispIds serve late-bound ones, so both must
 * match the native definition.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DirectAnimation
{
    /// <summary>
    /// ComImport with the Guid below tells the runtime that the interface is implemented natively.
    /// Casting a COM object to IDAStatics makes the runtime call QueryInterface for that IID, and a
    /// failed query surfaces as InvalidCastException. There is no InterfaceType attribute, so the
    /// interface is treated as dual and the first declared method takes vtable slot 7, after
    /// IUnknown's three slots and IDispatch's four. TriggerEvent is slot 7, NewDrawingSurface slot
    /// 8 and ImportMovie slot 9. Inserting, deleting or reordering any declaration shifts every
    /// later slot.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("542FB452-5003-11CF-92A2-00AA00B8A733")]
    public interface IDAStatics
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743815)]
        void TriggerEvent([In][MarshalAs(UnmanagedType.Interface)] IDAEvent @event, [In][MarshalAs(UnmanagedType.Interface)] DABehavior Data);
        /// <summary>
        /// The returned interface pointer is wrapped in a runtime callable wrapper. The wrapper
        /// holds the native reference until it is collected or released with
        /// Marshal.ReleaseComObject, so a caller that needs deterministic release must do that
        /// explicitly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743816)]
        IDADrawingSurface NewDrawingSurface();
        /// <summary>
        /// url is converted to a BSTR for the duration of the call and freed by the marshaler
        /// afterward. A null string passes a null BSTR, and nothing on the managed side checks for
        /// it. ImportMovie and ImportSound return DAImportationResult, whereas ImportImage and
        /// ImportGeometry return IDAImage and IDAGeometry directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743817)]
        DAImportationResult ImportMovie([In][MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Same url marshaling as ImportMovie, plus one IDAImage and one DASound passed as
        /// interface pointers. A null for either sends a null pointer. Argument order is url,
        /// pImageStandIn, pSoundStandIn, and the two interface types differ, so the compiler
        /// catches a swap.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportMovieAsync([In][MarshalAs(UnmanagedType.BStr)] string url, [In][MarshalAs(UnmanagedType.Interface)] IDAImage pImageStandIn, [In][MarshalAs(UnmanagedType.Interface)] DASound pSoundStandIn);
        /// <summary>
        /// Returns IDAImage rather than DAImportationResult, so code moving between ImportImage and
        /// ImportImageAsync has to change the result type as well as the arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743819)]
        IDAImage ImportImage([In][MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Takes url and one IDAImage, and returns DAImportationResult like ImportMovieAsync. The
        /// IDAImage argument is the only thing that differs from the movie form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportImageAsync([In][MarshalAs(UnmanagedType.BStr)] string url, [In][MarshalAs(UnmanagedType.Interface)] IDAImage pImageStandIn);
        /// <summary>
        /// Each color-key channel is a byte, so the type limits values to 0–255. Passing an int
        /// needs an explicit cast, and in an unchecked context (byte)300 yields 44, so out-of-range
        /// ints must be clamped before the cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743821)]
        IDAImage ImportImageColorKey([In][MarshalAs(UnmanagedType.BStr)] string url, [In] byte colorKeyRed, [In] byte colorKeyGreen, [In] byte colorKeyBlue);
        /// <summary>
        /// The color-key bytes come after pImageStandIn here, while in ImportImageColorKey they
        /// follow url directly. The three bytes are in red, green, blue order in both methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743822)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportImageAsyncColorKey([In][MarshalAs(UnmanagedType.BStr)] string url, [In][MarshalAs(UnmanagedType.Interface)] IDAImage pImageStandIn, [In] byte colorKeyRed, [In] byte colorKeyGreen, [In] byte colorKeyBlue);
        /// <summary>
        /// Shares the url-only shape of ImportMovie and its DAImportationResult return type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743823)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportSound([In][MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Takes url and a DASound, mirroring ImportImageAsync but with a sound interface in place
        /// of the image.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743824)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportSoundAsync([In][MarshalAs(UnmanagedType.BStr)] string url, [In][MarshalAs(UnmanagedType.Interface)] DASound pSoundStandIn);
        /// <summary>
        /// Returns IDAGeometry directly, like ImportImage, rather than a DAImportationResult.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743825)]
        IDAGeometry ImportGeometry([In][MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// pGeoStandIn is an IDAGeometry passed as an interface pointer, and the result is a
        /// DAImportationResult.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743826)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAImportationResult ImportGeometryAsync([In][MarshalAs(UnmanagedType.BStr)] string url, [In][MarshalAs(UnmanagedType.Interface)] IDAGeometry pGeoStandIn);
        /// <summary>
        /// dds is typed object and marshaled as IUnknown, so any COM object can be passed. The
        /// runtime hands over its IUnknown pointer, and a plain managed object is exposed through a
        /// COM callable wrapper instead. Nothing on the managed side checks which interface the
        /// object supports. updateEvent is a separate IDAEvent argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743827)]
        IDAImage ImportDirectDrawSurface([In][MarshalAs(UnmanagedType.IUnknown)] object dds, [In][MarshalAs(UnmanagedType.Interface)] IDAEvent updateEvent);
        /// <summary>
        /// c is a DABoolean, while i and e are DABehavior. The result type is the base DABehavior,
        /// so a caller that needs a more specific interface must cast the result, which triggers
        /// another QueryInterface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743828)]
        DABehavior Cond([In][MarshalAs(UnmanagedType.Interface)] DABoolean c, [In][MarshalAs(UnmanagedType.Interface)] DABehavior i, [In][MarshalAs(UnmanagedType.Interface)] DABehavior e);
        /// <summary>
        /// Ex forms take a count followed by one element passed by reference. [In] on a ref
        /// parameter means the marshaler copies the value in and copies nothing back. FRestricted
        /// flags the method in the type library as not for macro languages. DAArray, at the next
        /// DispId, takes the same data as a single VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743829)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAArray DAArrayEx([In] int s, [In][MarshalAs(UnmanagedType.Interface)] ref DABehavior pBvrs);
        /// <summary>
        /// An object parameter marshaled as UnmanagedType.Struct travels as a VARIANT. A managed
        /// array becomes a SAFEARRAY inside that VARIANT, and a null reference becomes an empty
        /// VARIANT. The method's signature doesn't check element types, so a wrong array only fails
        /// on the native side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743830)]
        IDAArray DAArray([In][MarshalAs(UnmanagedType.Struct)] object bvrs);
        /// <summary>
        /// The method named DATuple returns the type DATuple. Parameter and return types are
        /// resolved by type-only lookup, so this method name doesn't hide the DATuple type in later
        /// signatures. The same holds for the DANumber, DAString and DABoolean methods further
        /// down.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743831)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATuple DATupleEx([In] int s, [In][MarshalAs(UnmanagedType.Interface)] ref DABehavior pBvrs);
        /// <summary>
        /// VARIANT form of DATupleEx; see DAArray for how an object argument is marshaled.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743832)]
        DATuple DATuple([In][MarshalAs(UnmanagedType.Struct)] object bvrs);
        /// <summary>
        /// Takes and returns the base DABehavior; as with Cond, a specific interface has to be
        /// obtained by casting the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743833)]
        DABehavior ModifiableBehavior([In][MarshalAs(UnmanagedType.Interface)] DABehavior orig);
        /// <summary>
        /// typeTmp and the result are both IDAArray, so the argument's runtime type is the only
        /// input besides identity.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743834)]
        IDAArray UninitializedArray([In][MarshalAs(UnmanagedType.Interface)] IDAArray typeTmp);
        /// <summary>
        /// Tuple counterpart of UninitializedArray, with DATuple in and out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743835)]
        DATuple UninitializedTuple([In][MarshalAs(UnmanagedType.Interface)] DATuple typeTmp);
        /// <summary>
        /// Three counted groups follow degree: numKnots with knots, numPts with ctrlPts, and numWts
        /// with weights, then evaluator. The counts are all int and the ref elements all DANumber
        /// here, so swapping two groups still compiles and the argument order must be checked by
        /// eye.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743836)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber NumberBSplineEx([In] int degree, [In] int numKnots, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber knots, [In] int numPts, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber ctrlPts, [In] int numWts, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber weights, [In][MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Same inputs as NumberBSplineEx, but knots, ctrlPts and weights each travel as a VARIANT
        /// with no separate counts. degree stays an int and evaluator a DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743837)]
        DANumber NumberBSpline([In] int degree, [In][MarshalAs(UnmanagedType.Struct)] object knots, [In][MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In][MarshalAs(UnmanagedType.Struct)] object weights, [In][MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Like NumberBSplineEx, except ctrlPts is a DAPoint2 reference and the result is DAPoint2;
        /// knots, weights and evaluator stay DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743838)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint2 Point2BSplineEx([In] int degree, [In] int numKnots, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber knots, [In] int numPts, [In][MarshalAs(UnmanagedType.Interface)] ref DAPoint2 ctrlPts, [In] int numWts, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber weights, [In][MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT form of Point2BSplineEx; the signature is identical to NumberBSpline and only
        /// the return type and DispId differ, so the compiler won't flag a call to the wrong one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743839)]
        DAPoint2 Point2BSpline([In] int degree, [In][MarshalAs(UnmanagedType.Struct)] object knots, [In][MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In][MarshalAs(UnmanagedType.Struct)] object weights, [In][MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Three-dimensional point variant: ctrlPts is a DAPoint3 reference and the result is
        /// DAPoint3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743840)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 Point3BSplineEx([In] int degree, [In] int numKnots, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber knots, [In] int numPts, [In][MarshalAs(UnmanagedType.Interface)] ref DAPoint3 ctrlPts, [In] int numWts, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber weights, [In][MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Same object-typed signature as the other BSpline methods, returning DAPoint3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743841)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPoint3 Point3BSpline([In] int degree, [In][MarshalAs(UnmanagedType.Struct)] object knots, [In][MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In][MarshalAs(UnmanagedType.Struct)] object weights, [In][MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// ctrlPts is a DAVector2 reference and the result is DAVector2; the counted-group layout
        /// matches the other Ex spline methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743842)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Vector2BSplineEx([In] int degree, [In] int numKnots, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber knots, [In] int numPts, [In][MarshalAs(UnmanagedType.Interface)] ref DAVector2 ctrlPts, [In] int numWts, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber weights, [In][MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT form returning DAVector2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743843)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Vector2BSpline([In] int degree, [In][MarshalAs(UnmanagedType.Struct)] object knots, [In][MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In][MarshalAs(UnmanagedType.Struct)] object weights, [In][MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// ctrlPts is a DAVector3 reference and the result is DAVector3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743844)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Vector3BSplineEx([In] int degree, [In] int numKnots, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber knots, [In] int numPts, [In][MarshalAs(UnmanagedType.Interface)] ref DAVector3 ctrlPts, [In] int numWts, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber weights, [In][MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT form returning DAVector3; it is the last of the spline methods, whose DispIds
        /// run consecutively from NumberBSplineEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743845)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Vector3BSpline([In] int degree, [In][MarshalAs(UnmanagedType.Struct)] object knots, [In][MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In][MarshalAs(UnmanagedType.Struct)] object weights, [In][MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Pow and the math methods that follow take DANumber interfaces and return a DANumber; no
        /// double goes in or comes out. For two-argument methods, a_0 is the first argument and b_1
        /// the second, and order matters for Pow, Sub, Div, Mod and Atan2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743846)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Pow([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Unary methods from Abs down to ToRadians share one shape: a single DANumber a_0 in and a
        /// DANumber out. Their DispIds run consecutively, from 1610743847 for Abs to 1610743862 for
        /// ToRadians.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743847)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Abs([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Same one-DANumber shape as Abs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743848)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Sqrt([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Floor, Round and Ceiling are declared in that order, each taking and returning a
        /// DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743849)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Floor([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743850)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Round([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743851)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Ceiling([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Asin, Acos and Atan take one DANumber, while Atan2 further down takes two.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743852)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Asin([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743853)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Acos([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743854)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Atan([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Sin, Cos and Tan are consecutive and share the unary DANumber shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743855)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Sin([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743856)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Cos([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743857)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Tan([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Exp, Ln and Log10 follow the same one-argument DANumber shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743858)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Exp([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743859)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Ln([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743860)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Log10([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// ToDegrees and ToRadians close the unary run; each returns a DANumber rather than a
        /// double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743861)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber ToDegrees([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743862)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber ToRadians([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Binary methods take a_0 then b_1, both DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743863)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Mod([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Atan2 takes a_0 first and b_1 second; the order matters because the two parameters share
        /// a type, so the compiler won't catch a swap.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743864)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Atan2([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Add, Sub, Mul and Div are consecutive, with DispIds 1610743865 to 1610743868.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743865)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Add([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743866)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Sub([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743867)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Mul([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743868)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Div([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// LT, LTE, GT, GTE, EQ and NE each take two DANumber and return a DABoolean interface
        /// rather than a C# bool, so their results can only feed methods that accept DABoolean,
        /// such as Cond, And, Or, Not and Predicate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743869)]
        DABoolean LT([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743870)]
        DABoolean LTE([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743871)]
        DABoolean GT([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743872)]
        DABoolean GTE([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743873)]
        DABoolean EQ([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743874)]
        DABoolean NE([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Single DANumber in and out, like the unary math methods above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743875)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Neg([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// The Anim form takes from, to and duration as DANumber interfaces. Interpolate, declared
        /// next, takes the same three as doubles. Both return DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743876)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber InterpolateAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber from_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber to_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber duration_2);
        /// <summary>
        /// Plain doubles are passed by value in from, to, duration order, and all three share a
        /// type, so argument order isn't checked by the compiler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743877)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Interpolate([In] double from_0, [In] double to_1, [In] double duration_2);
        /// <summary>
        /// Four DANumber arguments, from_0, to_1, duration_2 and sharpness_3, with the same
        /// Anim-versus-double split as InterpolateAnim and Interpolate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743878)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber SlowInSlowOutAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber from_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber to_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber duration_2, [In][MarshalAs(UnmanagedType.Interface)] DANumber sharpness_3);


        /// <summary>
        /// The double counterpart of SlowInSlowOutAnim, with DispId 1610743879 following
        /// 1610743878.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743879)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber SlowInSlowOut([In] double from_0, [In] double to_1, [In] double duration_2, [In] double sharpness_3);
        /// <summary>
        /// Takes a DASound and returns an IDAGeometry, so the result can be passed wherever
        /// geometry is accepted, for example UnionGeometry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743880)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry SoundSource([In][MarshalAs(UnmanagedType.Interface)] DASound snd_0);
        /// <summary>
        /// Combines exactly two DASound values, left_0 and right_1. MixArray and MixArrayEx further
        /// down take any number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743881)]
        DASound Mix([In][MarshalAs(UnmanagedType.Interface)] DASound left_0, [In][MarshalAs(UnmanagedType.Interface)] DASound right_1);
        /// <summary>
        /// And, Or and Not operate on DABoolean interfaces, including results of LT through NE; And
        /// and Or take a_0 then b_1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743882)]
        DABoolean And([In][MarshalAs(UnmanagedType.Interface)] DABoolean a_0, [In][MarshalAs(UnmanagedType.Interface)] DABoolean b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743883)]
        DABoolean Or([In][MarshalAs(UnmanagedType.Interface)] DABoolean a_0, [In][MarshalAs(UnmanagedType.Interface)] DABoolean b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743884)]
        DABoolean Not([In][MarshalAs(UnmanagedType.Interface)] DABoolean a_0);
        /// <summary>
        /// Integral and Derivative each take one DANumber named b_0 and return a DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743885)]
        DANumber Integral([In][MarshalAs(UnmanagedType.Interface)] DANumber b_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743886)]
        DANumber Derivative([In][MarshalAs(UnmanagedType.Interface)] DANumber b_0);
        /// <summary>
        /// Vector integral variants keep the dimension: DAVector2 in gives DAVector2 out, and
        /// DAVector3 in gives DAVector3 out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743887)]
        DAVector2 IntegralVector2([In][MarshalAs(UnmanagedType.Interface)] DAVector2 v_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743888)]
        DAVector3 IntegralVector3([In][MarshalAs(UnmanagedType.Interface)] DAVector3 v_0);
        /// <summary>
        /// Vector derivative variants also keep the input type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743889)]
        DAVector2 DerivativeVector2([In][MarshalAs(UnmanagedType.Interface)] DAVector2 v_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743890)]
        DAVector3 DerivativeVector3([In][MarshalAs(UnmanagedType.Interface)] DAVector3 v_0);
        /// <summary>
        /// DerivativePoint2 takes a DAPoint2 but returns a DAVector2, and DerivativePoint3 maps
        /// DAPoint3 to DAVector3, so the result can't be used where a point is expected.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743891)]
        DAVector2 DerivativePoint2([In][MarshalAs(UnmanagedType.Interface)] DAPoint2 v_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743892)]
        DAVector3 DerivativePoint3([In][MarshalAs(UnmanagedType.Interface)] DAPoint3 v_0);
        /// <summary>
        /// KeyState takes its key as a DANumber and returns a DABoolean, while KeyUp and KeyDown
        /// take a plain int and return an IDAEvent; the two styles aren't interchangeable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743893)]
        DABoolean KeyState([In][MarshalAs(UnmanagedType.Interface)] DANumber n_0);
        /// <summary>
        /// arg_0 is a 32-bit int passed by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743894)]
        IDAEvent KeyUp([In] int arg_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743895)]
        IDAEvent KeyDown([In] int arg_0);
        /// <summary>
        /// Wraps a double in a DANumber interface, the usual way to feed a constant to the Anim
        /// methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743896)]
        DANumber DANumber([In] double num_0);
        /// <summary>
        /// str_0 goes out as a BSTR and comes back as a DAString, the type ConcatString,
        /// StringImageAnim and TextMatte accept.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743897)]
        DAString DAString([In][MarshalAs(UnmanagedType.BStr)] string str_0);
        /// <summary>
        /// A bool in a COM interface method marshals by default as VARIANT_BOOL, where true is -1
        /// and false is 0, and no MarshalAs overrides that here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743898)]
        DABoolean DABoolean([In] bool num_0);
        /// <summary>
        /// arg_0 is a double seed passed by value, and the result is a DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743899)]
        DANumber SeededRandom([In] double arg_0);


        /// <summary>
        /// DispIds jump here from 1610743899 to 1610743908, so they can't be derived from
        /// declaration position; each value must stay with its method. data_0 is marshaled as
        /// IUnknown like the dds argument of ImportDirectDrawSurface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743908)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAUserData UserData([In][MarshalAs(UnmanagedType.IUnknown)] object data_0);
        /// <summary>
        /// Same first two arguments as Until, but the third is an IDAUntilNotifier instead of a
        /// DABehavior.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743909)]
        DABehavior UntilNotify([In][MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, [In][MarshalAs(UnmanagedType.Interface)] IDAEvent event_1, [In][MarshalAs(UnmanagedType.Interface)] IDAUntilNotifier notifier_2);
        /// <summary>
        /// Argument order is b0_0, event_1, b1_2; the two DABehavior arguments share a type, so
        /// swapping them compiles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743910)]
        DABehavior Until([In][MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, [In][MarshalAs(UnmanagedType.Interface)] IDAEvent event_1, [In][MarshalAs(UnmanagedType.Interface)] DABehavior b1_2);
        /// <summary>
        /// Takes b0_0 and event_1 only; there is no third argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743911)]
        DABehavior UntilEx([In][MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, [In][MarshalAs(UnmanagedType.Interface)] IDAEvent event_1);
        /// <summary>
        /// s1_0 then s2_1, both DABehavior, with the same swap risk as Until.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743912)]
        DABehavior Sequence([In][MarshalAs(UnmanagedType.Interface)] DABehavior s1_0, [In][MarshalAs(UnmanagedType.Interface)] DABehavior s2_1);
        /// <summary>
        /// FollowPath, FollowPathAngle and FollowPathAngleUpright take a DAPath2 and a double
        /// duration_1, and each returns a DATransform2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743913)]
        DATransform2 FollowPath([In][MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In] double duration_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743914)]
        DATransform2 FollowPathAngle([In][MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In] double duration_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743915)]
        DATransform2 FollowPathAngleUpright([In][MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In] double duration_1);
        /// <summary>
        /// The Eval variants replace the double with a DANumber eval_1 and keep the DAPath2 and
        /// DATransform2 types.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743916)]
        DATransform2 FollowPathEval([In][MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber eval_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743917)]
        DATransform2 FollowPathAngleEval([In][MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber eval_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743918)]
        DATransform2 FollowPathAngleUprightEval([In][MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber eval_1);
        /// <summary>
        /// The Anim variants have the same parameter types as the Eval variants (DAPath2, DANumber)
        /// but their own DispIds, so a call can go to the wrong one without a compile error.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743919)]
        DATransform2 FollowPathAnim([In][MarshalAs(UnmanagedType.Interface)] DAPath2 obsoleted1_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber obsoleted2_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743920)]
        DATransform2 FollowPathAngleAnim([In][MarshalAs(UnmanagedType.Interface)] DAPath2 obsoleted1_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber obsoleted2_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743921)]
        DATransform2 FollowPathAngleUprightAnim([In][MarshalAs(UnmanagedType.Interface)] DAPath2 obsoleted1_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber obsoleted2_1);
        /// <summary>
        /// Both arguments and the result are DAString interfaces, s1_0 first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743922)]
        DAString ConcatString([In][MarshalAs(UnmanagedType.Interface)] DAString s1_0, [In][MarshalAs(UnmanagedType.Interface)] DAString s2_1);
        /// <summary>
        /// The Anim form of each camera method takes DANumber where the plain form takes double.
        /// PerspectiveCamera takes two values in focalDist, nearClip order, and ParallelCamera
        /// takes one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743923)]
        DACamera PerspectiveCamera([In] double focalDist_0, [In] double nearClip_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743924)]
        DACamera PerspectiveCameraAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber focalDist_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber nearClip_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743925)]
        DACamera ParallelCamera([In] double nearClip_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743926)]
        DACamera ParallelCameraAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber nearClip_0);
        /// <summary>
        /// ColorRgbAnim takes DANumber channels in red, green, blue order, and ColorRgb takes the
        /// same three as doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743927)]
        IDAColor ColorRgbAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber red_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber green_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber blue_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743928)]
        IDAColor ColorRgb([In] double red_0, [In] double green_1, [In] double blue_2);
        /// <summary>
        /// Channels here are short, a signed 16-bit type, so values from -32768 to 32767 compile
        /// and nothing here limits them to 0–255.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743929)]
        IDAColor ColorRgb255([In] short red_0, [In] short green_1, [In] short blue_2);
        /// <summary>
        /// HSL forms keep the double versus DANumber split, with hue, saturation, lum order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743930)]
        IDAColor ColorHsl([In] double hue_0, [In] double saturation_1, [In] double lum_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743931)]
        IDAColor ColorHslAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber hue_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber saturation_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber lum_2);


        /// <summary>
        /// DispIds jump from 1610743931 to 1610743950 here. Predicate turns a DABoolean into an
        /// IDAEvent, the type Until, NotEvent and the other event methods accept.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743950)]
        IDAEvent Predicate([In][MarshalAs(UnmanagedType.Interface)] DABoolean b_0);
        /// <summary>
        /// NotEvent takes one IDAEvent; AndEvent, OrEvent and ThenEvent below each take two, e1_0
        /// first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743951)]
        IDAEvent NotEvent([In][MarshalAs(UnmanagedType.Interface)] IDAEvent event_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743952)]
        IDAEvent AndEvent([In][MarshalAs(UnmanagedType.Interface)] IDAEvent e1_0, [In][MarshalAs(UnmanagedType.Interface)] IDAEvent e2_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743953)]
        IDAEvent OrEvent([In][MarshalAs(UnmanagedType.Interface)] IDAEvent e1_0, [In][MarshalAs(UnmanagedType.Interface)] IDAEvent e2_1);
        /// <summary>
        /// ThenEvent takes e1_0 then e2_1, both IDAEvent, so a swap isn't caught by the compiler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743954)]
        IDAEvent ThenEvent([In][MarshalAs(UnmanagedType.Interface)] IDAEvent e1_0, [In][MarshalAs(UnmanagedType.Interface)] IDAEvent e2_1);
        /// <summary>
        /// TimerAnim takes a DANumber and Timer a double; both return IDAEvent. The DispId jumps
        /// from 1610743954 to 1610743961 here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743961)]
        IDAEvent TimerAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber n_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743962)]
        IDAEvent Timer([In] double n_0);
        /// <summary>
        /// Takes no arguments and returns an IDAEvent, which is the type TriggerEvent accepts as
        /// its first argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743963)]
        IDAEvent AppTriggeredEvent();
        /// <summary>
        /// Two BSTR strings around an IDAEvent, in obsolete1_0, obsolete2_1, obsolete3_2 order;
        /// null strings pass null BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743964)]
        IDAEvent ScriptCallback([In][MarshalAs(UnmanagedType.BStr)] string obsolete1_0, [In][MarshalAs(UnmanagedType.Interface)] IDAEvent obsolete2_1, [In][MarshalAs(UnmanagedType.BStr)] string obsolete3_2);




        /// <summary>
        /// Two IDAGeometry in and one out; results of SoundSource, SpotLight and the import methods
        /// are all IDAGeometry and can be combined here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743966)]
        IDAGeometry UnionGeometry([In][MarshalAs(UnmanagedType.Interface)] IDAGeometry g1_0, [In][MarshalAs(UnmanagedType.Interface)] IDAGeometry g2_1);
        /// <summary>
        /// imgs_0size gives the count and imgs_0 one IDAGeometry by reference, with the Ex
        /// conventions described at DAArrayEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743967)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry UnionGeometryArrayEx([In] int imgs_0size, [In][MarshalAs(UnmanagedType.Interface)] ref IDAGeometry imgs_0);
        /// <summary>
        /// VARIANT form of UnionGeometryArrayEx; a managed IDAGeometry array goes inside as a
        /// SAFEARRAY.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743968)]
        IDAGeometry UnionGeometryArray([In][MarshalAs(UnmanagedType.Struct)] object imgs_0);



        /// <summary>
        /// Takes one IDAColor, such as a ColorRgb result, and returns an IDAImage.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743971)]
        IDAImage SolidColorImage([In][MarshalAs(UnmanagedType.Interface)] IDAColor col_0);
        /// <summary>
        /// Two independent counted groups, points_0size with points_0 (DAPoint2) and colors_1size
        /// with colors_1 (IDAColor). The compiler can't relate the two counts, so both must be set
        /// by the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743972)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage GradientPolygonEx([In] int points_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0, [In] int colors_1size, [In][MarshalAs(UnmanagedType.Interface)] ref IDAColor colors_1);
        /// <summary>
        /// points_0 and colors_1 each travel as a separate VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743973)]
        IDAImage GradientPolygon([In][MarshalAs(UnmanagedType.Struct)] object points_0, [In][MarshalAs(UnmanagedType.Struct)] object colors_1);
        /// <summary>
        /// The counted point group sits between the two colors and fallOff_3. Argument order is
        /// inner_0, outer_1, points_2size, points_2, fallOff_3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743974)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientPolygonEx([In][MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In] int points_2size, [In][MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_2, [In] double fallOff_3);
        /// <summary>
        /// Same as RadialGradientPolygonEx, but points_2 is one VARIANT and fallOff_3 a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743975)]
        IDAImage RadialGradientPolygon([In][MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In][MarshalAs(UnmanagedType.Struct)] object points_2, [In] double fallOff_3);
        /// <summary>
        /// The Anim Ex form changes only fallOff_3 to a DANumber; the counted points are still
        /// DAPoint2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743976)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RadialGradientPolygonAnimEx([In][MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In] int points_2size, [In][MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_2, [In][MarshalAs(UnmanagedType.Interface)] DANumber fallOff_3);
        /// <summary>
        /// VARIANT points with a DANumber fallOff_3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743977)]
        IDAImage RadialGradientPolygonAnim([In][MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In][MarshalAs(UnmanagedType.Struct)] object points_2, [In][MarshalAs(UnmanagedType.Interface)] DANumber fallOff_3);
        /// <summary>
        /// Four IDAColor in lowerLeft_0, upperLeft_1, upperRight_2, lowerRight_3 order; all share a
        /// type, so a misordered call compiles silently.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743978)]
        IDAImage GradientSquare([In][MarshalAs(UnmanagedType.Interface)] IDAColor lowerLeft_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor upperLeft_1, [In][MarshalAs(UnmanagedType.Interface)] IDAColor upperRight_2, [In][MarshalAs(UnmanagedType.Interface)] IDAColor lowerRight_3);
        /// <summary>
        /// inner_0 and outer_1 are colors and fallOff_2 is a double; the Anim form below takes a
        /// DANumber fallOff_2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743979)]
        IDAImage RadialGradientSquare([In][MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In] double fallOff_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743980)]
        IDAImage RadialGradientSquareAnim([In][MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber fallOff_2);
        /// <summary>
        /// numEdges_2 is a double, not an int, so fractional values pass through unchanged to the
        /// native side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743981)]
        IDAImage RadialGradientRegularPoly([In][MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In] double numEdges_2, [In] double fallOff_3);
        /// <summary>
        /// Both numEdges_2 and fallOff_3 are DANumber here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743982)]
        IDAImage RadialGradientRegularPolyAnim([In][MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber numEdges_2, [In][MarshalAs(UnmanagedType.Interface)] DANumber fallOff_3);
        /// <summary>
        /// start_0 and stop_1 are colors and fallOff_2 is a double; GradientHorizontalAnim takes a
        /// DANumber fallOff_2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743983)]
        IDAImage GradientHorizontal([In][MarshalAs(UnmanagedType.Interface)] IDAColor start_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor stop_1, [In] double fallOff_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743984)]
        IDAImage GradientHorizontalAnim([In][MarshalAs(UnmanagedType.Interface)] IDAColor start_0, [In][MarshalAs(UnmanagedType.Interface)] IDAColor stop_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber fallOff_2);
        /// <summary>
        /// Each hatch method pairs an IDAColor lineClr_0 with a spacing_1. The plain form takes a
        /// double and the Anim form a DANumber, and DispIds alternate plain then Anim from
        /// 1610743985 to 1610743996.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743985)]
        IDAImage HatchHorizontal([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743986)]
        IDAImage HatchHorizontalAnim([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Vertical pair, with the same shape as the horizontal one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743987)]
        IDAImage HatchVertical([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743988)]
        IDAImage HatchVerticalAnim([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Forward-diagonal pair.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743989)]
        IDAImage HatchForwardDiagonal([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743990)]
        IDAImage HatchForwardDiagonalAnim([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Backward-diagonal pair.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743991)]
        IDAImage HatchBackwardDiagonal([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743992)]
        IDAImage HatchBackwardDiagonalAnim([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Cross pair.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743993)]
        IDAImage HatchCross([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743994)]
        IDAImage HatchCrossAnim([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Diagonal-cross pair, the last of the hatch methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743995)]
        IDAImage HatchDiagonalCross([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743996)]
        IDAImage HatchDiagonalCrossAnim([In][MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// top_0 comes before bottom_1; both are IDAImage, so the compiler doesn't catch a reversed
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743997)]
        IDAImage Overlay([In][MarshalAs(UnmanagedType.Interface)] IDAImage top_0, [In][MarshalAs(UnmanagedType.Interface)] IDAImage bottom_1);
        /// <summary>
        /// Counted form with imgs_0size and one IDAImage by reference; see DAArrayEx for the Ex
        /// conventions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743998)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage OverlayArrayEx([In] int imgs_0size, [In][MarshalAs(UnmanagedType.Interface)] ref IDAImage imgs_0);
        /// <summary>
        /// VARIANT form of OverlayArrayEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610743999)]
        IDAImage OverlayArray([In][MarshalAs(UnmanagedType.Struct)] object imgs_0);


        /// <summary>
        /// Both fullcone_0 and cutoff_1 are DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610744003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry SpotLightAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber fullcone_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber cutoff_1);
        /// <summary>
        /// Unlike the other plain forms, fullcone_0 stays a DANumber and only cutoff_1 is a double,
        /// so a constant fullcone still needs the DANumber method first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744004)]
        IDAGeometry SpotLight([In][MarshalAs(UnmanagedType.Interface)] DANumber fullcone_0, [In] double cutoff_1);



        /// <summary>
        /// UnionMatte, IntersectMatte and DifferenceMatte take m1_0 then m2_1. Order matters for
        /// DifferenceMatte, and both share DAMatte, so a swap compiles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744018)]
        DAMatte UnionMatte([In][MarshalAs(UnmanagedType.Interface)] DAMatte m1_0, [In][MarshalAs(UnmanagedType.Interface)] DAMatte m2_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744019)]
        DAMatte IntersectMatte([In][MarshalAs(UnmanagedType.Interface)] DAMatte m1_0, [In][MarshalAs(UnmanagedType.Interface)] DAMatte m2_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744020)]
        DAMatte DifferenceMatte([In][MarshalAs(UnmanagedType.Interface)] DAMatte m1_0, [In][MarshalAs(UnmanagedType.Interface)] DAMatte m2_1);
        /// <summary>
        /// Takes a DAPath2, for example from Rect, Oval or Polyline, and returns a DAMatte.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744021)]
        DAMatte FillMatte([In][MarshalAs(UnmanagedType.Interface)] DAPath2 p_0);
        /// <summary>
        /// str_0 is a DAString interface, not a BSTR, so a C# string must first go through the
        /// DAString method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744022)]
        DAMatte TextMatte([In][MarshalAs(UnmanagedType.Interface)] DAString str_0, [In][MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);


        /// <summary>
        /// im_0 is an IDAImage and depth_1 a double; ImageMontageAnim takes a DANumber depth_1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744024)]
        DAMontage ImageMontage([In][MarshalAs(UnmanagedType.Interface)] IDAImage im_0, [In] double depth_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744025)]
        DAMontage ImageMontageAnim([In][MarshalAs(UnmanagedType.Interface)] IDAImage im_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber depth_1);
        /// <summary>
        /// Two DAMontage in, m1_0 first, and one out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744026)]
        DAMontage UnionMontage([In][MarshalAs(UnmanagedType.Interface)] DAMontage m1_0, [In][MarshalAs(UnmanagedType.Interface)] DAMontage m2_1);
        /// <summary>
        /// p1_0 then p2_1, both DAPath2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744027)]
        DAPath2 Concat([In][MarshalAs(UnmanagedType.Interface)] DAPath2 p1_0, [In][MarshalAs(UnmanagedType.Interface)] DAPath2 p2_1);
        /// <summary>
        /// Counted DAPath2 form, following the Ex conventions at DAArrayEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610744028)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 ConcatArrayEx([In] int paths_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DAPath2 paths_0);
        /// <summary>
        /// VARIANT form of ConcatArrayEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744029)]
        DAPath2 ConcatArray([In][MarshalAs(UnmanagedType.Struct)] object paths_0);
        /// <summary>
        /// Two DAPoint2, p1_0 then p2_1, in and a DAPath2 out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744030)]
        DAPath2 Line([In][MarshalAs(UnmanagedType.Interface)] DAPoint2 p1_0, [In][MarshalAs(UnmanagedType.Interface)] DAPoint2 p2_1);
        /// <summary>
        /// Takes a single DAPoint2 and returns a DAPath2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744031)]
        DAPath2 Ray([In][MarshalAs(UnmanagedType.Interface)] DAPoint2 pt_0);
        /// <summary>
        /// The Anim form takes a DAString, while StringPath below takes a C# string marshaled as
        /// BSTR; both take an IDAFontStyle from Font or FontAnim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744032)]
        DAPath2 StringPathAnim([In][MarshalAs(UnmanagedType.Interface)] DAString str_0, [In][MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744033)]
        DAPath2 StringPath([In][MarshalAs(UnmanagedType.BStr)] string str_0, [In][MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// Counted DAPoint2 form; see DAArrayEx for the Ex conventions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610744034)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 PolylineEx([In] int points_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744035)]
        DAPath2 Polyline([In][MarshalAs(UnmanagedType.Struct)] object points_0);
        /// <summary>
        /// Two counted groups: points_0size with DAPoint2 points_0, and codes_1size with DANumber
        /// codes_1. The two counts are independent arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610744036)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 PolydrawPathEx([In] int points_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0, [In] int codes_1size, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber codes_1);
        /// <summary>
        /// points_0 and codes_1 each travel as a separate VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744037)]
        DAPath2 PolydrawPath([In][MarshalAs(UnmanagedType.Struct)] object points_0, [In][MarshalAs(UnmanagedType.Struct)] object codes_1);
        /// <summary>
        /// Four doubles in startAngle, endAngle, arcWidth, arcHeight order; ArcRadiansAnim takes
        /// the same four as DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744038)]
        DAPath2 ArcRadians([In] double startAngle_0, [In] double endAngle_1, [In] double arcWidth_2, [In] double arcHeight_3);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744039)]
        DAPath2 ArcRadiansAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber startAngle_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber endAngle_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber arcWidth_2, [In][MarshalAs(UnmanagedType.Interface)] DANumber arcHeight_3);
        /// <summary>
        /// Same four doubles as ArcRadians with its own DispId; the signatures are identical, so
        /// the compiler can't tell a radians call from a degrees call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744040)]
        DAPath2 ArcDegrees([In] double startAngle_0, [In] double endAngle_1, [In] double arcWidth_2, [In] double arcHeight_3);
        /// <summary>
        /// PieRadians, PieRadiansAnim and PieDegrees repeat the arc argument layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744041)]
        DAPath2 PieRadians([In] double startAngle_0, [In] double endAngle_1, [In] double arcWidth_2, [In] double arcHeight_3);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744042)]
        DAPath2 PieRadiansAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber startAngle_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber endAngle_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber arcWidth_2, [In][MarshalAs(UnmanagedType.Interface)] DANumber arcHeight_3);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744043)]
        DAPath2 PieDegrees([In] double startAngle_0, [In] double endAngle_1, [In] double arcWidth_2, [In] double arcHeight_3);
        /// <summary>
        /// width_0 then height_1 as doubles; OvalAnim takes them as DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744044)]
        DAPath2 Oval([In] double width_0, [In] double height_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744045)]
        DAPath2 OvalAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber width_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber height_1);
        /// <summary>
        /// Rect and RectAnim share Oval's layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744046)]
        DAPath2 Rect([In] double width_0, [In] double height_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744047)]
        DAPath2 RectAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber width_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber height_1);
        /// <summary>
        /// width, height, cornerArcWidth, cornerArcHeight, in that order, as doubles, with a
        /// DANumber form following.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744048)]
        DAPath2 RoundRect([In] double width_0, [In] double height_1, [In] double cornerArcWidth_2, [In] double cornerArcHeight_3);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744049)]
        DAPath2 RoundRectAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber width_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber height_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber cornerArcWidth_2, [In][MarshalAs(UnmanagedType.Interface)] DANumber cornerArcHeight_3);
        /// <summary>
        /// Counted DAPoint2 points and counted DANumber knots, each with its own size argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610744050)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPath2 CubicBSplinePathEx([In] int points_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0, [In] int knots_1size, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber knots_1);
        /// <summary>
        /// VARIANT form of CubicBSplinePathEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744051)]
        DAPath2 CubicBSplinePath([In][MarshalAs(UnmanagedType.Struct)] object points_0, [In][MarshalAs(UnmanagedType.Struct)] object knots_1);
        /// <summary>
        /// Takes a DAString and an IDAFontStyle, the same types as StringPathAnim, with a separate
        /// DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744052)]
        DAPath2 TextPath([In][MarshalAs(UnmanagedType.Interface)] DAString obsolete1_0, [In][MarshalAs(UnmanagedType.Interface)] IDAFontStyle obsolete2_1);


        /// <summary>
        /// Counted DASound form of Mix, following the Ex conventions at DAArrayEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610744054)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DASound MixArrayEx([In] int snds_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DASound snds_0);
        /// <summary>
        /// VARIANT form of MixArrayEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744055)]
        DASound MixArray([In][MarshalAs(UnmanagedType.Struct)] object snds_0);


        /// <summary>
        /// FontAnim takes DAString, DANumber and IDAColor, whereas Font takes a BSTR string and a
        /// double size with the same IDAColor.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744058)]
        IDAFontStyle FontAnim([In][MarshalAs(UnmanagedType.Interface)] DAString str_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber size_1, [In][MarshalAs(UnmanagedType.Interface)] IDAColor col_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744059)]
        IDAFontStyle Font([In][MarshalAs(UnmanagedType.BStr)] string str_0, [In] double size_1, [In][MarshalAs(UnmanagedType.Interface)] IDAColor col_2);
        /// <summary>
        /// StringImageAnim takes a DAString and StringImage a BSTR; both take an IDAFontStyle and
        /// return IDAImage.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744060)]
        IDAImage StringImageAnim([In][MarshalAs(UnmanagedType.Interface)] DAString str_0, [In][MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744061)]
        IDAImage StringImage([In][MarshalAs(UnmanagedType.BStr)] string str_0, [In][MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// TextImageAnim and TextImage have the same parameter types as StringImageAnim and
        /// StringImage, with distinct DispIds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744062)]
        IDAImage TextImageAnim([In][MarshalAs(UnmanagedType.Interface)] DAString obsoleted1_0, [In][MarshalAs(UnmanagedType.Interface)] IDAFontStyle obsoleted2_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744063)]
        IDAImage TextImage([In][MarshalAs(UnmanagedType.BStr)] string obsoleted1_0, [In][MarshalAs(UnmanagedType.Interface)] IDAFontStyle obsoleted2_1);


        /// <summary>
        /// The Anim form takes DANumber x and y; Vector2 takes doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744068)]
        DAVector2 Vector2Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber y_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744069)]
        DAVector2 Vector2([In] double x_0, [In] double y_1);
        /// <summary>
        /// Point2Anim and Point2 mirror the vector pair but return DAPoint2, the type that the path
        /// methods and AddPoint2Vector accept.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744070)]
        DAPoint2 Point2Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber y_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744071)]
        DAPoint2 Point2([In] double x_0, [In] double y_1);
        /// <summary>
        /// Polar forms take theta before radius. The Anim variants use DANumber, the plain ones
        /// double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744072)]
        DAVector2 Vector2PolarAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber theta_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber radius_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744073)]
        DAVector2 Vector2Polar([In] double theta_0, [In] double radius_1);
        /// <summary>
        /// Same two doubles as Vector2Polar with a separate DispId, so the compiler can't catch a
        /// call to the wrong one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744074)]
        DAVector2 Vector2PolarDegrees([In] double theta_0, [In] double radius_1);
        /// <summary>
        /// Point2PolarAnim and Point2Polar return DAPoint2 with the polar argument order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744075)]
        DAPoint2 Point2PolarAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber theta_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber radius_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744076)]
        DAPoint2 Point2Polar([In] double theta_0, [In] double radius_1);


        /// <summary>
        /// Two DAVector2 in, DANumber out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744077)]
        DANumber DotVector2([In][MarshalAs(UnmanagedType.Interface)] DAVector2 v_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector2 u_1);
        /// <summary>
        /// NegVector2, SubVector2 and AddVector2 keep DAVector2 in and out; SubVector2 takes v1_0
        /// then v2_1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744078)]
        DAVector2 NegVector2([In][MarshalAs(UnmanagedType.Interface)] DAVector2 v_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744079)]
        DAVector2 SubVector2([In][MarshalAs(UnmanagedType.Interface)] DAVector2 v1_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector2 v2_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744080)]
        DAVector2 AddVector2([In][MarshalAs(UnmanagedType.Interface)] DAVector2 v1_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector2 v2_1);
        /// <summary>
        /// The types encode the mixing rules. A point plus or minus a vector gives a point, as in
        /// AddPoint2Vector and SubPoint2Vector, and a point minus a point gives a vector, as in
        /// SubPoint2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744081)]
        DAPoint2 AddPoint2Vector([In][MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector2 v_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744082)]
        DAPoint2 SubPoint2Vector([In][MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector2 v_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744083)]
        DAVector2 SubPoint2([In][MarshalAs(UnmanagedType.Interface)] DAPoint2 p1_0, [In][MarshalAs(UnmanagedType.Interface)] DAPoint2 p2_1);
        /// <summary>
        /// DistancePoint2 and DistanceSquaredPoint2 take two DAPoint2 and return a DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744084)]
        DANumber DistancePoint2([In][MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, [In][MarshalAs(UnmanagedType.Interface)] DAPoint2 q_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744085)]
        DANumber DistanceSquaredPoint2([In][MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, [In][MarshalAs(UnmanagedType.Interface)] DAPoint2 q_1);
        /// <summary>
        /// Three-dimensional counterparts of the 2D constructors: the Anim form takes DANumber x,
        /// y, z and the plain form takes doubles. DispIds jump here from 1610744085 to 1610744091.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744091)]
        DAVector3 Vector3Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber y_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber z_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744092)]
        DAVector3 Vector3([In] double x_0, [In] double y_1, [In] double z_2);
        /// <summary>
        /// Point3Anim and Point3 return DAPoint3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744093)]
        DAPoint3 Point3Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber y_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber z_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744094)]
        DAPoint3 Point3([In] double x_0, [In] double y_1, [In] double z_2);
        /// <summary>
        /// Takes xyAngle_0, yzAngle_1, radius_2. Point3SphericalAnim below instead takes zxAngle_0
        /// then xyAngle_1, so the two spherical forms don't share a parameter layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744095)]
        DAVector3 Vector3SphericalAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber xyAngle_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber yzAngle_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber radius_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744096)]
        DAVector3 Vector3Spherical([In] double xyAngle_0, [In] double yzAngle_1, [In] double radius_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744097)]
        DAPoint3 Point3SphericalAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber zxAngle_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber xyAngle_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber radius_2);
        /// <summary>
        /// zxAngle_0, xyAngle_1, radius_2 as doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744098)]
        DAPoint3 Point3Spherical([In] double zxAngle_0, [In] double xyAngle_1, [In] double radius_2);


        /// <summary>
        /// Two DAVector3 in, DANumber out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744099)]
        DANumber DotVector3([In][MarshalAs(UnmanagedType.Interface)] DAVector3 v_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector3 u_1);
        /// <summary>
        /// CrossVector3 returns a DAVector3; v_0 and u_1 share a type, so order isn't checked by
        /// the compiler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744100)]
        DAVector3 CrossVector3([In][MarshalAs(UnmanagedType.Interface)] DAVector3 v_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector3 u_1);
        /// <summary>
        /// NegVector3, SubVector3 and AddVector3 keep DAVector3 in and out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744101)]
        DAVector3 NegVector3([In][MarshalAs(UnmanagedType.Interface)] DAVector3 v_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744102)]
        DAVector3 SubVector3([In][MarshalAs(UnmanagedType.Interface)] DAVector3 v1_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector3 v2_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744103)]
        DAVector3 AddVector3([In][MarshalAs(UnmanagedType.Interface)] DAVector3 v1_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector3 v2_1);
        /// <summary>
        /// AddPoint3Vector and SubPoint3Vector return DAPoint3, while SubPoint3 returns DAVector3,
        /// matching the 2D rules.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744104)]
        DAPoint3 AddPoint3Vector([In][MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector3 v_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744105)]
        DAPoint3 SubPoint3Vector([In][MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, [In][MarshalAs(UnmanagedType.Interface)] DAVector3 v_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744106)]
        DAVector3 SubPoint3([In][MarshalAs(UnmanagedType.Interface)] DAPoint3 p1_0, [In][MarshalAs(UnmanagedType.Interface)] DAPoint3 p2_1);
        /// <summary>
        /// DistancePoint3 and DistanceSquaredPoint3 take two DAPoint3 and return a DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744107)]
        DANumber DistancePoint3([In][MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, [In][MarshalAs(UnmanagedType.Interface)] DAPoint3 q_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744108)]
        DANumber DistanceSquaredPoint3([In][MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, [In][MarshalAs(UnmanagedType.Interface)] DAPoint3 q_1);


        /// <summary>
        /// 3D transforms come in groups: an Anim form with DANumber arguments, a plain form with
        /// doubles, and a Rate form with the same doubles. The plain and Rate forms have identical
        /// signatures, so only the method name and DispId tell them apart.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744110)]
        DATransform3 Translate3Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber tx_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber ty_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber tz_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744111)]
        DATransform3 Translate3([In] double tx_0, [In] double ty_1, [In] double tz_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744112)]
        DATransform3 Translate3Rate([In] double tx_0, [In] double ty_1, [In] double tz_2);
        /// <summary>
        /// Takes one DAVector3 delta_0, while Translate3Point takes a DAPoint3 new_origin_0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744113)]
        DATransform3 Translate3Vector([In][MarshalAs(UnmanagedType.Interface)] DAVector3 delta_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744114)]
        DATransform3 Translate3Point([In][MarshalAs(UnmanagedType.Interface)] DAPoint3 new_origin_0);
        /// <summary>
        /// Scale3Anim, Scale3 and Scale3Rate follow the Translate3 pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744115)]
        DATransform3 Scale3Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber y_1, [In][MarshalAs(UnmanagedType.Interface)] DANumber z_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744116)]
        DATransform3 Scale3([In] double x_0, [In] double y_1, [In] double z_2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744117)]
        DATransform3 Scale3Rate([In] double x_0, [In] double y_1, [In] double z_2);
        /// <summary>
        /// Takes a single DAVector3 scale_vec_0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744118)]
        DATransform3 Scale3Vector([In][MarshalAs(UnmanagedType.Interface)] DAVector3 scale_vec_0);
        /// <summary>
        /// Uniform variants take one value: a DANumber for the Anim form and a double otherwise.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744119)]
        DATransform3 Scale3UniformAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber uniform_scale_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744120)]
        DATransform3 Scale3Uniform([In] double uniform_scale_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744121)]
        DATransform3 Scale3UniformRate([In] double uniform_scale_0);
        /// <summary>
        /// axis_0 is always a DAVector3, while angle_1 is a DANumber here and a double in Rotate3,
        /// Rotate3Rate, Rotate3Degrees and Rotate3RateDegrees.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744122)]
        DATransform3 Rotate3Anim([In][MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber angle_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744123)]
        DATransform3 Rotate3([In][MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, [In] double angle_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744124)]
        DATransform3 Rotate3Rate([In][MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, [In] double angle_1);
        /// <summary>
        /// Rotate3Degrees and Rotate3RateDegrees have the same types as Rotate3 and Rotate3Rate and
        /// differ only in name and DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744125)]
        DATransform3 Rotate3Degrees([In][MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, [In] double angle_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744126)]
        DATransform3 Rotate3RateDegrees([In][MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, [In] double angle_1);
        /// <summary>
        /// Shear methods take two values each: a_0, b_1 for X, c_0, d_1 for Y and e_0, f_1 for Z.
        /// Each comes in Anim, plain and Rate forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744127)]
        DATransform3 XShear3Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744128)]
        DATransform3 XShear3([In] double a_0, [In] double b_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744129)]
        DATransform3 XShear3Rate([In] double a_0, [In] double b_1);
        /// <summary>
        /// Y shear group, with the same three-form layout as X.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744130)]
        DATransform3 YShear3Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber c_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber d_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744131)]
        DATransform3 YShear3([In] double c_0, [In] double d_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744132)]
        DATransform3 YShear3Rate([In] double c_0, [In] double d_1);
        /// <summary>
        /// Z shear group.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744133)]
        DATransform3 ZShear3Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber e_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber f_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744134)]
        DATransform3 ZShear3([In] double e_0, [In] double f_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744135)]
        DATransform3 ZShear3Rate([In] double e_0, [In] double f_1);
        /// <summary>
        /// m_0size counts DANumber elements passed through the single ref m_0, following the Ex
        /// conventions at DAArrayEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610744136)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Transform4x4AnimEx([In] int m_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber m_0);
        /// <summary>
        /// VARIANT form of Transform4x4AnimEx; the element count is taken from the array inside the
        /// VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744137)]
        DATransform3 Transform4x4Anim([In][MarshalAs(UnmanagedType.Struct)] object m_0);
        /// <summary>
        /// a_0 then b_1, both DATransform3; composition order depends on argument order, and a swap
        /// compiles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744138)]
        DATransform3 Compose3([In][MarshalAs(UnmanagedType.Interface)] DATransform3 a_0, [In][MarshalAs(UnmanagedType.Interface)] DATransform3 b_1);
        /// <summary>
        /// Counted DATransform3 form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610744139)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform3 Compose3ArrayEx([In] int xfs_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DATransform3 xfs_0);
        /// <summary>
        /// VARIANT form of Compose3ArrayEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744140)]
        DATransform3 Compose3Array([In][MarshalAs(UnmanagedType.Struct)] object xfs_0);
        /// <summary>
        /// to_0 comes before from_1, and both are DAPoint3, so a swapped call compiles; up_2 is a
        /// DAVector3. The DispId then skips 1610744142 before Translate2Anim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744141)]
        DATransform3 LookAtFrom([In][MarshalAs(UnmanagedType.Interface)] DAPoint3 to_0, [In][MarshalAs(UnmanagedType.Interface)] DAPoint3 from_1, [In][MarshalAs(UnmanagedType.Interface)] DAVector3 up_2);
        /// <summary>
        /// 2D transforms repeat the 3D grouping with two values instead of three.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744143)]
        DATransform2 Translate2Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber tx_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber ty_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744144)]
        DATransform2 Translate2([In] double tx_0, [In] double ty_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744145)]
        DATransform2 Translate2Rate([In] double tx_0, [In] double ty_1);
        /// <summary>
        /// Translate2Vector takes a DAVector2 and Translate2Point a DAPoint2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744146)]
        DATransform2 Translate2Vector([In][MarshalAs(UnmanagedType.Interface)] DAVector2 delta_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744147)]
        DATransform2 Translate2Point([In][MarshalAs(UnmanagedType.Interface)] DAPoint2 pos_0);
        /// <summary>
        /// Scale2Anim, Scale2 and Scale2Rate follow the Translate2 pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744148)]
        DATransform2 Scale2Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In][MarshalAs(UnmanagedType.Interface)] DANumber y_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744149)]
        DATransform2 Scale2([In] double x_0, [In] double y_1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744150)]
        DATransform2 Scale2Rate([In] double x_0, [In] double y_1);
        /// <summary>
        /// Scale2Vector2 and Scale2Vector have identical signatures and differ only in name and
        /// DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744151)]
        DATransform2 Scale2Vector2([In][MarshalAs(UnmanagedType.Interface)] DAVector2 obsoleteMethod_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744152)]
        DATransform2 Scale2Vector([In][MarshalAs(UnmanagedType.Interface)] DAVector2 scale_vec_0);
        /// <summary>
        /// Uniform 2D scale takes one value: a DANumber for the Anim form and a double otherwise.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744153)]
        DATransform2 Scale2UniformAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber uniform_scale_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744154)]
        DATransform2 Scale2Uniform([In] double uniform_scale_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744155)]
        DATransform2 Scale2UniformRate([In] double uniform_scale_0);
        /// <summary>
        /// 2D rotation takes only an angle, with no axis; the Anim form takes a DANumber and the
        /// other four take a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744156)]
        DATransform2 Rotate2Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber angle_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744157)]
        DATransform2 Rotate2([In] double angle_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744158)]
        DATransform2 Rotate2Rate([In] double angle_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744159)]
        DATransform2 Rotate2Degrees([In] double angle_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744160)]
        DATransform2 Rotate2RateDegrees([In] double angle_0);
        /// <summary>
        /// XShear2 and YShear2 take one value each, named arg_0, in Anim, plain and Rate forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744161)]
        DATransform2 XShear2Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber arg_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744162)]
        DATransform2 XShear2([In] double arg_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744163)]
        DATransform2 XShear2Rate([In] double arg_0);
        /// <summary>
        /// Y shear group, with the same layout as XShear2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744164)]
        DATransform2 YShear2Anim([In][MarshalAs(UnmanagedType.Interface)] DANumber arg_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744165)]
        DATransform2 YShear2([In] double arg_0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744166)]
        DATransform2 YShear2Rate([In] double arg_0);
        /// <summary>
        /// Counted DANumber form, with m_0size as the count of the elements passed through m_0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610744167)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Transform3x2AnimEx([In] int m_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DANumber m_0);
        /// <summary>
        /// VARIANT form of Transform3x2AnimEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744168)]
        DATransform2 Transform3x2Anim([In][MarshalAs(UnmanagedType.Struct)] object m_0);
        /// <summary>
        /// a_0 then b_1, both DATransform2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744169)]
        DATransform2 Compose2([In][MarshalAs(UnmanagedType.Interface)] DATransform2 a_0, [In][MarshalAs(UnmanagedType.Interface)] DATransform2 b_1);
        /// <summary>
        /// Counted DATransform2 form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610744170)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DATransform2 Compose2ArrayEx([In] int xfs_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DATransform2 xfs_0);
        /// <summary>
        /// VARIANT form of Compose2ArrayEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744171)]
        DATransform2 Compose2Array([In][MarshalAs(UnmanagedType.Struct)] object xfs_0);
        /// <summary>
        /// Takes one VARIANT like DATuple but carries its own DispId, so late-bound callers reach
        /// it by DispId 1610744172, not through DATuple.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744172)]
        DATuple Tuple([In][MarshalAs(UnmanagedType.Struct)] object obsolete1);
        /// <summary>
        /// Same VARIANT shape as DAArray with DispId 1610744173. Being last, it occupies the final
        /// vtable slot declared here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610744173)]
        IDAArray Array([In][MarshalAs(UnmanagedType.Struct)] object obsolete1);
    }
}

/*
 * Wraps a COM coclass as a runtime-callable wrapper, so managed code can call into it.
 * Constructing DAStaticsClass activates the COM object registered under the class Guid. Each
 * method is an extern stub whose call the runtime routes to that object, converting arguments as
 * the MarshalAs attributes say: strings as BSTR, behaviors, events, images and other values as
 * interface pointers, and loose lists as VARIANT. The class has no managed fields or bodies.
 * Callers chain its methods, passing interface values returned by one call into the next, for
 * example a Point2 result into Line and then Line results into Concat. Many operations come as a
 * double-taking form beside an Anim form taking DANumber, and most list-taking ones come as a
 * restricted form (count plus by-reference argument) beside a VARIANT form; a failing HRESULT from
 * the COM side surfaces as a .NET exception, not a return code.
 */
namespace DirectAnimation
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid makes `new DAStaticsClass()` perform COM activation instead of
    /// running a managed constructor, and activation throws if no class is registered under the
    /// Guid, so the Guid must not be edited. ClassInterfaceType.None stops the runtime from
    /// generating a class interface, which leaves IDA3Statics and DAStatics as the only views COM
    /// clients get. The TypeLibType flags copy the coclass flags from the type library (creatable,
    /// application object, predeclared id) and have no effect on managed dispatch.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("542FB453-5003-11CF-92A2-00AA00B8A733"), TypeLibType(TypeLibTypeFlags.FAppObject | TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FPreDeclId), ComImport]
    public class DAStaticsClass : IDA3Statics, DAStatics
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime tells the runtime to supply the body: the call
        /// goes to the matching COM interface slot, while the DispId is what late-bound IDispatch
        /// callers use to find it. Late-bound callers depend on the exact DispId values.
        /// TriggerEvent is the only method here that returns nothing, so a successful call yields
        /// no value and a failing HRESULT is thrown. The IDAEvent argument can come from any method
        /// here that returns that type, such as AppTriggeredEvent, KeyDown or Timer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        public virtual extern void TriggerEvent([In, MarshalAs(UnmanagedType.Interface)] IDAEvent @event, [In, MarshalAs(UnmanagedType.Interface)] DABehavior Data);
        /// <summary>
        /// Takes no arguments, so nothing is marshaled in. The returned IDADrawingSurface comes
        /// back wrapped in a runtime-callable wrapper. The COM reference it holds is released when
        /// the wrapper is collected, or earlier through Marshal.ReleaseComObject.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDADrawingSurface NewDrawingSurface();
        /// <summary>
        /// The url travels as a BSTR, which the marshaler allocates for the call and frees
        /// afterward; a null string is passed as a null BSTR, and what the COM side does with that
        /// isn't shown. The result is a DAImportationResult, not an image or sound, so the caller
        /// has to read the imported values from that result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAImportationResult ImportMovie([In, MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Same url handling as ImportMovie, plus one IDAImage and one DASound argument, each
        /// passed as an interface pointer. Passing null for either sends a null pointer. The return
        /// type matches ImportMovie, so callers can treat the two forms alike.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAImportationResult ImportMovieAsync([In, MarshalAs(UnmanagedType.BStr)] string url, [In, MarshalAs(UnmanagedType.Interface)] IDAImage pImageStandIn, [In, MarshalAs(UnmanagedType.Interface)] DASound pSoundStandIn);
        /// <summary>
        /// Unlike ImportMovie, this form returns IDAImage directly instead of a
        /// DAImportationResult. It pairs with ImportImageAsync below, which takes an extra IDAImage
        /// and returns the result type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage ImportImage([In, MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// The IDAImage argument passes as an interface pointer alongside the BSTR url. Only the
        /// return type, DAImportationResult, separates this from ImportImage's single-image result,
        /// so switching between the two means changing how the caller reads the import.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAImportationResult ImportImageAsync([In, MarshalAs(UnmanagedType.BStr)] string url, [In, MarshalAs(UnmanagedType.Interface)] IDAImage pImageStandIn);
        /// <summary>
        /// The three color-key components are bytes, so each is limited to 0 through 255 at compile
        /// time. A wider int must be cast, and in an unchecked context `(byte)300` wraps to 44,
        /// since 300 − 256 = 44. A value out of range therefore arrives as a different valid key,
        /// not as an error.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage ImportImageColorKey([In, MarshalAs(UnmanagedType.BStr)] string url, [In] byte colorKeyRed, [In] byte colorKeyGreen, [In] byte colorKeyBlue);
        /// <summary>
        /// Combines the extra IDAImage argument of ImportImageAsync with the three byte color-key
        /// components of ImportImageColorKey. Argument order is url, image, red, green, blue. The
        /// same byte wrapping applies: a cast of 256 becomes 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAImportationResult ImportImageAsyncColorKey([In, MarshalAs(UnmanagedType.BStr)] string url, [In, MarshalAs(UnmanagedType.Interface)] IDAImage pImageStandIn, [In] byte colorKeyRed, [In] byte colorKeyGreen, [In] byte colorKeyBlue);
        /// <summary>
        /// Unlike ImportImage and ImportGeometry, this form already returns a DAImportationResult
        /// even without the extra argument. Callers reading sound imports therefore always go
        /// through the result type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAImportationResult ImportSound([In, MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// The only addition over ImportSound is a DASound interface pointer. Both forms return
        /// DAImportationResult, so swapping one for the other doesn't change how the caller reads
        /// the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAImportationResult ImportSoundAsync([In, MarshalAs(UnmanagedType.BStr)] string url, [In, MarshalAs(UnmanagedType.Interface)] DASound pSoundStandIn);
        /// <summary>
        /// Returns IDAGeometry directly, like ImportImage returns IDAImage. ImportGeometryWrapped
        /// further down takes the same url plus texture-mapping parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020011)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry ImportGeometry([In, MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Adds an IDAGeometry interface pointer and switches the return to DAImportationResult,
        /// matching the pattern of ImportImageAsync. ImportGeometryWrappedAsync below adds the same
        /// trailing IDAGeometry argument after its wrapping parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020012)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAImportationResult ImportGeometryAsync([In, MarshalAs(UnmanagedType.BStr)] string url, [In, MarshalAs(UnmanagedType.Interface)] IDAGeometry pGeoStandIn);
        /// <summary>
        /// The first argument is typed object and marshaled as IUnknown, so the compiler accepts
        /// any reference. A managed object that isn't itself a COM object is exposed to the callee
        /// through a COM callable wrapper. Which interfaces the callee then asks for isn't visible
        /// here. The IDAEvent comes from the event-returning methods of this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020013)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage ImportDirectDrawSurface([In, MarshalAs(UnmanagedType.IUnknown)] object dds, [In, MarshalAs(UnmanagedType.Interface)] IDAEvent updateEvent);
        /// <summary>
        /// The result is typed as the base DABehavior whatever the two behavior arguments are. A
        /// caller that needs a specific kind casts it, for example `(DANumber)statics.Cond(b, x,
        /// y)`. On a COM wrapper that cast runs QueryInterface and throws InvalidCastException if
        /// the object doesn't support the interface. The DABoolean argument can come from LT, EQ,
        /// And and the other comparison or logic methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020014)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Cond([In, MarshalAs(UnmanagedType.Interface)] DABoolean c, [In, MarshalAs(UnmanagedType.Interface)] DABehavior i, [In, MarshalAs(UnmanagedType.Interface)] DABehavior e);
        /// <summary>
        /// TypeLibFunc((short)1) is the FRestricted flag, which hides the method from scripting
        /// clients reading the type library; here every method with a ref parameter carries it, and
        /// no other method does. The DABehavior is passed by reference, so the callee receives an
        /// address of an interface pointer, not the pointer itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020015), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAArray DAArrayEx([In] int s, [In, MarshalAs(UnmanagedType.Interface)] ref DABehavior pBvrs);
        /// <summary>
        /// UnmanagedType.Struct on an object parameter marshals it as a VARIANT. A managed object[]
        /// becomes a VARIANT holding a SAFEARRAY of VARIANTs, and null becomes VT_EMPTY. This is
        /// the form scripting clients can call, since DAArrayEx above is restricted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020016)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAArray DAArray([In, MarshalAs(UnmanagedType.Struct)] object bvrs);
        /// <summary>
        /// Same shape as DAArrayEx: an int and a by-reference DABehavior. It returns DATuple
        /// instead of IDAArray and is restricted in the type library the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020017), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATuple DATupleEx([In] int s, [In, MarshalAs(UnmanagedType.Interface)] ref DABehavior pBvrs);
        /// <summary>
        /// VARIANT-taking counterpart of DATupleEx, with the same conversion rules as DAArray.
        /// Elements of the managed array have to be COM-visible objects for the conversion to
        /// succeed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020018)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATuple DATuple([In, MarshalAs(UnmanagedType.Struct)] object bvrs);
        /// <summary>
        /// Takes and returns a behavior through the base DABehavior interface. As with Cond, a
        /// caller expecting a specific kind casts the result, which triggers QueryInterface on the
        /// wrapper.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020019)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior ModifiableBehavior([In, MarshalAs(UnmanagedType.Interface)] DABehavior orig);
        /// <summary>
        /// Takes an IDAArray and returns a new IDAArray. The argument's interface type matches the
        /// result's, so an array returned by DAArray or DAArrayEx fits here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAArray UninitializedArray([In, MarshalAs(UnmanagedType.Interface)] IDAArray typeTmp);
        /// <summary>
        /// Tuple counterpart of UninitializedArray: a DATuple goes in and a DATuple comes back, so
        /// a result of DATuple or DATupleEx can be passed as the argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATuple UninitializedTuple([In, MarshalAs(UnmanagedType.Interface)] DATuple typeTmp);
        /// <summary>
        /// Restricted form with three count/by-reference pairs: knots, control points and weights.
        /// Here the control points are DANumber, and the evaluator is a plain DANumber interface
        /// pointer. Each count is a separate int, so the callee gets no length from the reference
        /// itself; keeping each count consistent with the data behind its reference is up to the
        /// caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001c), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber NumberBSplineEx([In] int degree, [In] int numKnots, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber knots, [In] int numPts, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber ctrlPts, [In] int numWts, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber weights, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Scriptable form of NumberBSplineEx. Knots, control points and weights each arrive as one
        /// VARIANT instead of a count plus reference, while degree stays an int and the evaluator
        /// stays a DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber NumberBSpline([In] int degree, [In, MarshalAs(UnmanagedType.Struct)] object knots, [In, MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In, MarshalAs(UnmanagedType.Struct)] object weights, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Identical to NumberBSplineEx except that the control points are DAPoint2 and the result
        /// is DAPoint2. Knots and weights remain DANumber across all five spline pairs, so only the
        /// control-point type tracks the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001e), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 Point2BSplineEx([In] int degree, [In] int numKnots, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber knots, [In] int numPts, [In, MarshalAs(UnmanagedType.Interface)] ref DAPoint2 ctrlPts, [In] int numWts, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber weights, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT counterpart of Point2BSplineEx. The signature matches NumberBSpline exactly, and
        /// only the DispId and return type differ. So a late-bound caller reaches the point form
        /// only through this DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 Point2BSpline([In] int degree, [In, MarshalAs(UnmanagedType.Struct)] object knots, [In, MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In, MarshalAs(UnmanagedType.Struct)] object weights, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Three-dimensional point form of the restricted spline call. Control points are DAPoint3
        /// by reference, with their own count ahead of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020020), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint3 Point3BSplineEx([In] int degree, [In] int numKnots, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber knots, [In] int numPts, [In, MarshalAs(UnmanagedType.Interface)] ref DAPoint3 ctrlPts, [In] int numWts, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber weights, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT counterpart of Point3BSplineEx, with the same parameter list as the other
        /// VARIANT spline forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020021)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint3 Point3BSpline([In] int degree, [In, MarshalAs(UnmanagedType.Struct)] object knots, [In, MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In, MarshalAs(UnmanagedType.Struct)] object weights, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Vector form of the restricted spline call, with DAVector2 control points. As with the
        /// point forms, the result type matches the control-point type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020022), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 Vector2BSplineEx([In] int degree, [In] int numKnots, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber knots, [In] int numPts, [In, MarshalAs(UnmanagedType.Interface)] ref DAVector2 ctrlPts, [In] int numWts, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber weights, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT counterpart of Vector2BSplineEx. Argument conversion follows DAArray: a managed
        /// array becomes a SAFEARRAY inside a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020023)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 Vector2BSpline([In] int degree, [In, MarshalAs(UnmanagedType.Struct)] object knots, [In, MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In, MarshalAs(UnmanagedType.Struct)] object weights, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Last of the restricted spline forms: DAVector3 control points and a DAVector3 result.
        /// The knots, weights and evaluator keep the same types as the other spline forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020024), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 Vector3BSplineEx([In] int degree, [In] int numKnots, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber knots, [In] int numPts, [In, MarshalAs(UnmanagedType.Interface)] ref DAVector3 ctrlPts, [In] int numWts, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber weights, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// VARIANT counterpart of Vector3BSplineEx. Across the five VARIANT spline methods only the
        /// return type changes, so a mistyped method name still compiles and yields the wrong
        /// result kind.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020025)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 Vector3BSpline([In] int degree, [In, MarshalAs(UnmanagedType.Struct)] object knots, [In, MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In, MarshalAs(UnmanagedType.Struct)] object weights, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// Two DANumber operands in order a_0 then b_1. The numeric operations from here to Neg
        /// take and return DANumber, so they nest directly: `Sqrt(Add(Mul(x, x), Mul(y, y)))`
        /// builds a single DANumber from x and y without leaving the interface type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020026)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Pow([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Single-operand DANumber operation. A constant operand first has to be wrapped with the
        /// DANumber(double) method further down, since no overload here takes a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020027)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Abs([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Same one-in, one-out DANumber shape as Abs. Whether a negative operand raises an error
        /// is decided on the COM side; any failing HRESULT would arrive as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020028)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Sqrt([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Floor, Round and Ceiling share one signature and differ only in DispId. Swapping one
        /// name for another still compiles, so a wrong choice shows up only in the values produced.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020029)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Floor([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Same DANumber-in, DANumber-out shape as Floor and Ceiling. How halfway values are
        /// treated is left to the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Round([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Completes the rounding trio with Floor and Round. All three sit at consecutive DispIds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Ceiling([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// The inverse and forward trigonometric methods that follow (Asin through Tan) all share
        /// this single-DANumber signature. The ToDegrees and ToRadians methods further down return
        /// DANumber too, so they can wrap an argument or a result in place.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Asin([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Same signature as Asin. Inputs outside the range the COM side accepts are handled there,
        /// and an error would surface as a thrown exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Acos([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Single-argument form. Atan2 further down takes two DANumber operands instead of one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Atan([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Sin, Cos and Tan sit at consecutive DispIds with the same signature, so a late-bound
        /// caller picks among them by DispId alone.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Sin([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Same DANumber-in, DANumber-out shape as Sin and Tan.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020030)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Cos([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Last of the three forward trigonometric methods, sharing Sin's signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020031)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Tan([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Exp, Ln and Log10 share the single-DANumber signature used throughout this block, so
        /// they nest with the arithmetic methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020032)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Exp([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Same shape as Exp. What a non-positive argument produces is decided by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020033)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Ln([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Single DANumber operand, like Ln.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020034)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Log10([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Converts through the same DANumber-to-DANumber shape as the other unary methods. It
        /// pairs with ToRadians below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020035)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber ToDegrees([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Counterpart of ToDegrees. Applying one after the other returns a DANumber of the same
        /// shape, ready for the trigonometric methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020036)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber ToRadians([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// Two operands, a_0 then b_1. Reversing them still compiles because both are DANumber, so
        /// the order at each call site has to be checked by hand.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020037)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Mod([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Two-operand form of Atan with operands a_0 then b_1. As with Mod, both are DANumber, so
        /// the compiler can't catch a swapped order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020038)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Atan2([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Add, Sub, Mul and Div form one block of binary DANumber operations at consecutive
        /// DispIds. Only operand order distinguishes a − b from b − a in Sub, and a / b from b / a
        /// in Div.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020039)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Add([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Result of a_0 minus b_1 under the operand order shared by this block. Swapping operands
        /// negates the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Sub([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Same binary DANumber shape as Add. Operand order doesn't matter for the multiplication,
        /// but it does for the neighboring Sub and Div.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Mul([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// a_0 is divided by b_1. What a zero divisor does is left to the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Div([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// The six comparisons (LT through NE) return DABoolean instead of DANumber. So they feed
        /// Cond, Predicate, And, Or and Not instead of the arithmetic methods. Operands are
        /// compared in order a_0 against b_1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean LT([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Same signature as LT. Swapping operands turns it into the GTE comparison.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean LTE([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Mirror of LT: GT(a, b) compares the same pair as LT(b, a).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean GT([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Mirror of LTE in the same way GT mirrors LT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020040)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean GTE([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Equality comparison producing a DABoolean. Whether small floating-point differences
        /// count as equal is decided on the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020041)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean EQ([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Complement of EQ, under the same operand order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020042)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean NE([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Only unary arithmetic operation in this block. It takes one DANumber and returns one, so
        /// it nests like Abs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020043)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Neg([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0);
        /// <summary>
        /// All three arguments are DANumber, so start, end and duration can themselves be results
        /// of other calls. Interpolate below takes the same three roles as plain doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020044)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber InterpolateAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber from_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber to_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber duration_2);
        /// <summary>
        /// Double-taking counterpart of InterpolateAnim. The three doubles pass by value, so no
        /// interface wrapping is needed for constants.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020045)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Interpolate([In] double from_0, [In] double to_1, [In] double duration_2);
        /// <summary>
        /// Four DANumber arguments: the three of InterpolateAnim plus sharpness_3. SlowInSlowOut
        /// below takes the same four as doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020046)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber SlowInSlowOutAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber from_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber to_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber duration_2, [In, MarshalAs(UnmanagedType.Interface)] DANumber sharpness_3);
        /// <summary>
        /// Double-taking counterpart of SlowInSlowOutAnim. All four parameters are double, so
        /// positional order alone decides which value lands where.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020047)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber SlowInSlowOut([In] double from_0, [In] double to_1, [In] double duration_2, [In] double sharpness_3);
        /// <summary>
        /// Crosses kinds: a DASound goes in and an IDAGeometry comes out. The result can be
        /// combined with other geometry through UnionGeometry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020048)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry SoundSource([In, MarshalAs(UnmanagedType.Interface)] DASound snd_0);
        /// <summary>
        /// Binary form for two DASound values, left_0 and right_1. MixArray and MixArrayEx further
        /// down take a whole list.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020049)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound Mix([In, MarshalAs(UnmanagedType.Interface)] DASound left_0, [In, MarshalAs(UnmanagedType.Interface)] DASound right_1);
        /// <summary>
        /// Combines two DABoolean values, for example two results of LT or EQ, and returns a
        /// DABoolean that can feed Cond or Predicate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002004a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean And([In, MarshalAs(UnmanagedType.Interface)] DABoolean a_0, [In, MarshalAs(UnmanagedType.Interface)] DABoolean b_1);
        /// <summary>
        /// Same signature as And, one DispId later.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002004b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean Or([In, MarshalAs(UnmanagedType.Interface)] DABoolean a_0, [In, MarshalAs(UnmanagedType.Interface)] DABoolean b_1);
        /// <summary>
        /// Single-operand DABoolean method. Predicate then turns a DABoolean into an IDAEvent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002004c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean Not([In, MarshalAs(UnmanagedType.Interface)] DABoolean a_0);
        /// <summary>
        /// Single DANumber in and out. Derivative below has the same shape, so the two methods can
        /// be nested in either order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002004d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Integral([In, MarshalAs(UnmanagedType.Interface)] DANumber b_0);
        /// <summary>
        /// Same shape as Integral, with its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002004e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber Derivative([In, MarshalAs(UnmanagedType.Interface)] DANumber b_0);
        /// <summary>
        /// Vector2 form of Integral: a DAVector2 goes in and a DAVector2 comes out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002004f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 IntegralVector2([In, MarshalAs(UnmanagedType.Interface)] DAVector2 v_0);
        /// <summary>
        /// Vector3 form, matching IntegralVector2 in shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020050)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 IntegralVector3([In, MarshalAs(UnmanagedType.Interface)] DAVector3 v_0);
        /// <summary>
        /// Derivative of a DAVector2 returned as a DAVector2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020051)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 DerivativeVector2([In, MarshalAs(UnmanagedType.Interface)] DAVector2 v_0);
        /// <summary>
        /// Three-dimensional vector form, returning DAVector3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020052)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 DerivativeVector3([In, MarshalAs(UnmanagedType.Interface)] DAVector3 v_0);
        /// <summary>
        /// Input is a DAPoint2 but the result is a DAVector2, not a point. So the result feeds
        /// vector methods such as AddVector2, or AddPoint2Vector's second argument, not point
        /// methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020053)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 DerivativePoint2([In, MarshalAs(UnmanagedType.Interface)] DAPoint2 v_0);
        /// <summary>
        /// Three-dimensional analogue of DerivativePoint2: a DAPoint3 goes in and a DAVector3 comes
        /// out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020054)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 DerivativePoint3([In, MarshalAs(UnmanagedType.Interface)] DAPoint3 v_0);
        /// <summary>
        /// The argument is a DANumber interface, while KeyUp and KeyDown below take a plain int. A
        /// key code held in an int has to be wrapped with the DANumber method before it can go
        /// here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020055)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean KeyState([In, MarshalAs(UnmanagedType.Interface)] DANumber n_0);
        /// <summary>
        /// Takes an int by value and returns an IDAEvent, which can be combined through AndEvent,
        /// OrEvent, ThenEvent or NotEvent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020056)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent KeyUp([In] int arg_0);
        /// <summary>
        /// Same int-to-IDAEvent shape as KeyUp, at the following DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020057)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent KeyDown([In] int arg_0);
        /// <summary>
        /// The method shares its name with the interface it returns. C# tells them apart by
        /// context, so callers write `statics.DANumber(2.5)` for the call and `DANumber` alone for
        /// the type. This is the usual entry point for turning a double constant into a value the
        /// DANumber-only methods accept.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020058)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber DANumber([In] double num_0);
        /// <summary>
        /// Wraps a managed string, sent as a BSTR, into a DAString for ConcatString, TextMatte,
        /// StringPathAnim and the other DAString-taking methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020059)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAString DAString([In, MarshalAs(UnmanagedType.BStr)] string str_0);
        /// <summary>
        /// The bool parameter has no MarshalAs, so COM interop's default applies and it is sent as
        /// a VARIANT_BOOL: true becomes −1 and false becomes 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002005a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABoolean DABoolean([In] bool num_0);
        /// <summary>
        /// Takes a single double by value and returns a DANumber, like the DANumber method. Whether
        /// equal arguments yield equal sequences is decided on the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002005b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber SeededRandom([In] double arg_0);
        /// <summary>
        /// The object is marshaled as IUnknown, so any reference compiles. A managed object that
        /// isn't a COM object is exposed through a COM callable wrapper, which keeps it alive while
        /// the COM side holds a reference. The DispId jumps from 0x6002005b to 0x60020064 here; the
        /// numbers aren't contiguous, and renumbering them would break late-bound callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020064)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAUserData UserData([In, MarshalAs(UnmanagedType.IUnknown)] object data_0);
        /// <summary>
        /// Takes a behavior, an event and an IDAUntilNotifier interface pointer. A managed object
        /// implementing IDAUntilNotifier is exposed through a COM callable wrapper, so the COM side
        /// can call back into managed code. UntilNotifyScript further down takes a BSTR in the
        /// notifier's place.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020065)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior UntilNotify([In, MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, [In, MarshalAs(UnmanagedType.Interface)] IDAEvent event_1, [In, MarshalAs(UnmanagedType.Interface)] IDAUntilNotifier notifier_2);
        /// <summary>
        /// Three arguments: a behavior, an event and a second behavior, with the result typed as
        /// the base DABehavior. A caller wanting a specific kind casts, as with Cond.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020066)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Until([In, MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, [In, MarshalAs(UnmanagedType.Interface)] IDAEvent event_1, [In, MarshalAs(UnmanagedType.Interface)] DABehavior b1_2);
        /// <summary>
        /// Differs from Until only by dropping the third argument. Unlike most methods whose name
        /// ends in Ex, it has no ref parameter and isn't restricted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020067)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior UntilEx([In, MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, [In, MarshalAs(UnmanagedType.Interface)] IDAEvent event_1);
        /// <summary>
        /// Two behaviors in order s1_0 then s2_1; swapping them still compiles. SequenceArray and
        /// SequenceArrayEx further down take any number of behaviors.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020068)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Sequence([In, MarshalAs(UnmanagedType.Interface)] DABehavior s1_0, [In, MarshalAs(UnmanagedType.Interface)] DABehavior s2_1);
        /// <summary>
        /// Takes a DAPath2 and a double duration and returns a DATransform2. The FollowPath family
        /// has three variants, each in Eval and Anim forms; the Eval forms swap the double for a
        /// DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020069)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 FollowPath([In, MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In] double duration_1);
        /// <summary>
        /// Same signature as FollowPath, one DispId on. A late-bound caller tells the two apart by
        /// DispId alone.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002006a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 FollowPathAngle([In, MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In] double duration_1);
        /// <summary>
        /// Third of the double-duration variants, again sharing FollowPath's signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002006b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 FollowPathAngleUpright([In, MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In] double duration_1);
        /// <summary>
        /// Swaps FollowPath's double for a DANumber, so the second argument can be any
        /// DANumber-valued expression built from this class's methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002006c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 FollowPathEval([In, MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber eval_1);
        /// <summary>
        /// DANumber counterpart of FollowPathAngle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002006d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 FollowPathAngleEval([In, MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber eval_1);
        /// <summary>
        /// DANumber counterpart of FollowPathAngleUpright. It completes the Eval set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002006e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 FollowPathAngleUprightEval([In, MarshalAs(UnmanagedType.Interface)] DAPath2 path_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber eval_1);
        /// <summary>
        /// Same parameter types as FollowPathEval, a DAPath2 then a DANumber, at a separate DispId.
        /// Callers choose between the two by method name only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002006f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 FollowPathAnim([In, MarshalAs(UnmanagedType.Interface)] DAPath2 obsoleted1_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber obsoleted2_1);
        /// <summary>
        /// Same parameter types as FollowPathAngleEval, at its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020070)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 FollowPathAngleAnim([In, MarshalAs(UnmanagedType.Interface)] DAPath2 obsoleted1_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber obsoleted2_1);
        /// <summary>
        /// Same parameter types as FollowPathAngleUprightEval, at its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020071)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 FollowPathAngleUprightAnim([In, MarshalAs(UnmanagedType.Interface)] DAPath2 obsoleted1_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber obsoleted2_1);
        /// <summary>
        /// Operands in order s1_0 then s2_1. A managed string goes through the DAString method
        /// first, since this method takes only DAString.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020072)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAString ConcatString([In, MarshalAs(UnmanagedType.Interface)] DAString s1_0, [In, MarshalAs(UnmanagedType.Interface)] DAString s2_1);
        /// <summary>
        /// Two doubles by value, focalDist_0 and nearClip_1, returning a DACamera.
        /// PerspectiveCameraAnim takes the same two roles as DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020073)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DACamera PerspectiveCamera([In] double focalDist_0, [In] double nearClip_1);
        /// <summary>
        /// DANumber counterpart of PerspectiveCamera, so focal distance and near clip can be values
        /// computed by other methods of this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020074)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DACamera PerspectiveCameraAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber focalDist_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber nearClip_1);
        /// <summary>
        /// One double, nearClip_0, and no focal distance, unlike the perspective camera.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020075)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DACamera ParallelCamera([In] double nearClip_0);
        /// <summary>
        /// DANumber counterpart of ParallelCamera.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020076)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DACamera ParallelCameraAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber nearClip_0);
        /// <summary>
        /// Three DANumber components returned as an IDAColor. ColorRgb below takes doubles and
        /// ColorRgb255 takes shorts for the same three roles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020077)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAColor ColorRgbAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber red_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber green_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber blue_2);
        /// <summary>
        /// Double counterpart of ColorRgbAnim. The range the COM side expects isn't stated by the
        /// types; unlike ColorRgb255's shorts, doubles allow fractional values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020078)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAColor ColorRgb([In] double red_0, [In] double green_1, [In] double blue_2);
        /// <summary>
        /// Components are short (16-bit signed), not byte, so values such as 300 or −5 compile and
        /// pass through unchanged. That differs from the byte color keys of ImportImageColorKey,
        /// where a cast wraps the value. What the COM side does with values outside 0–255 isn't
        /// shown.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020079)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAColor ColorRgb255([In] short red_0, [In] short green_1, [In] short blue_2);
        /// <summary>
        /// Hue, saturation and luminance as three doubles, in that order. All three are double, so
        /// a swap compiles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002007a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAColor ColorHsl([In] double hue_0, [In] double saturation_1, [In] double lum_2);
        /// <summary>
        /// DANumber counterpart of ColorHsl, in the same hue, saturation, luminance order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002007b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAColor ColorHslAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber hue_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber saturation_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber lum_2);
        /// <summary>
        /// Turns a DABoolean, such as a result of GT or And, into an IDAEvent that the event
        /// combinators, Until or TriggerEvent accept.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002008e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent Predicate([In, MarshalAs(UnmanagedType.Interface)] DABoolean b_0);
        /// <summary>
        /// One IDAEvent in and one out. The DispId jumps from the color block's 0x6002007b to
        /// 0x6002008e.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002008f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent NotEvent([In, MarshalAs(UnmanagedType.Interface)] IDAEvent event_0);
        /// <summary>
        /// Two IDAEvent operands, e1_0 and e2_1, returning an IDAEvent. OrEvent and ThenEvent share
        /// the signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020090)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent AndEvent([In, MarshalAs(UnmanagedType.Interface)] IDAEvent e1_0, [In, MarshalAs(UnmanagedType.Interface)] IDAEvent e2_1);
        /// <summary>
        /// Same signature as AndEvent, one DispId later.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020091)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent OrEvent([In, MarshalAs(UnmanagedType.Interface)] IDAEvent e1_0, [In, MarshalAs(UnmanagedType.Interface)] IDAEvent e2_1);
        /// <summary>
        /// Same signature as AndEvent. The order of e1_0 and e2_1 may matter here in a way it might
        /// not for AndEvent and OrEvent, and the compiler can't check it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020092)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent ThenEvent([In, MarshalAs(UnmanagedType.Interface)] IDAEvent e1_0, [In, MarshalAs(UnmanagedType.Interface)] IDAEvent e2_1);
        /// <summary>
        /// Takes a DANumber; Timer below takes a plain double for the same role. The DispId jumps
        /// again, from 0x60020092 to 0x60020099.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020099)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent TimerAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber n_0);
        /// <summary>
        /// Double counterpart of TimerAnim, returning an IDAEvent usable with Until or the event
        /// combinators.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002009a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent Timer([In] double n_0);
        /// <summary>
        /// No arguments; returns an IDAEvent. It is one possible source of the event argument to
        /// TriggerEvent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002009b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent AppTriggeredEvent();
        /// <summary>
        /// Two BSTR strings around an IDAEvent, returning an IDAEvent. Null strings pass as null
        /// BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002009c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAEvent ScriptCallback([In, MarshalAs(UnmanagedType.BStr)] string obsolete1_0, [In, MarshalAs(UnmanagedType.Interface)] IDAEvent obsolete2_1, [In, MarshalAs(UnmanagedType.BStr)] string obsolete3_2);
        /// <summary>
        /// Binary geometry union of g1_0 and g2_1. The array forms below take any number of
        /// geometries.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002009e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry UnionGeometry([In, MarshalAs(UnmanagedType.Interface)] IDAGeometry g1_0, [In, MarshalAs(UnmanagedType.Interface)] IDAGeometry g2_1);
        /// <summary>
        /// Restricted form: an int followed by one IDAGeometry by reference. As with the other
        /// restricted methods, the int is the only count the callee receives.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002009f), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry UnionGeometryArrayEx([In] int imgs_0size, [In, MarshalAs(UnmanagedType.Interface)] ref IDAGeometry imgs_0);
        /// <summary>
        /// VARIANT form of the geometry union, converting a managed array as DAArray does.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry UnionGeometryArray([In, MarshalAs(UnmanagedType.Struct)] object imgs_0);
        /// <summary>
        /// The single IDAColor can come from ColorRgb, ColorRgb255, ColorHsl or their Anim forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage SolidColorImage([In, MarshalAs(UnmanagedType.Interface)] IDAColor col_0);
        /// <summary>
        /// Two count/by-reference pairs: DAPoint2 points and IDAColor colors. The two counts are
        /// independent parameters, so nothing on the managed side ties one to the other.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a4), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage GradientPolygonEx([In] int points_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0, [In] int colors_1size, [In, MarshalAs(UnmanagedType.Interface)] ref IDAColor colors_1);
        /// <summary>
        /// VARIANT form of GradientPolygonEx: points then colors, each converted as DAArray
        /// converts its argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage GradientPolygon([In, MarshalAs(UnmanagedType.Struct)] object points_0, [In, MarshalAs(UnmanagedType.Struct)] object colors_1);
        /// <summary>
        /// Restricted form: inner and outer colors, then a count and a by-reference DAPoint2, then
        /// a double fallOff_3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a6), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage RadialGradientPolygonEx([In, MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In] int points_2size, [In, MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_2, [In] double fallOff_3);
        /// <summary>
        /// VARIANT form of RadialGradientPolygonEx; the points list becomes one VARIANT and
        /// fallOff_3 stays a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage RadialGradientPolygon([In, MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In, MarshalAs(UnmanagedType.Struct)] object points_2, [In] double fallOff_3);
        /// <summary>
        /// Same as RadialGradientPolygonEx except that fallOff_3 is a DANumber instead of a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a8), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage RadialGradientPolygonAnimEx([In, MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In] int points_2size, [In, MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_2, [In, MarshalAs(UnmanagedType.Interface)] DANumber fallOff_3);
        /// <summary>
        /// VARIANT form of RadialGradientPolygonAnimEx, with points as a VARIANT and fallOff_3 as a
        /// DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage RadialGradientPolygonAnim([In, MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In, MarshalAs(UnmanagedType.Struct)] object points_2, [In, MarshalAs(UnmanagedType.Interface)] DANumber fallOff_3);
        /// <summary>
        /// Four IDAColor arguments in order lower-left, upper-left, upper-right, lower-right, going
        /// around the square. All four share one type, so a positional mix-up compiles and only
        /// changes the colors.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200aa)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage GradientSquare([In, MarshalAs(UnmanagedType.Interface)] IDAColor lowerLeft_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor upperLeft_1, [In, MarshalAs(UnmanagedType.Interface)] IDAColor upperRight_2, [In, MarshalAs(UnmanagedType.Interface)] IDAColor lowerRight_3);
        /// <summary>
        /// Inner and outer colors plus a double fallOff_2. RadialGradientSquareAnim below takes the
        /// same falloff as DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ab)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage RadialGradientSquare([In, MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In] double fallOff_2);
        /// <summary>
        /// DANumber counterpart of RadialGradientSquare.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ac)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage RadialGradientSquareAnim([In, MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber fallOff_2);
        /// <summary>
        /// numEdges_2 is a double, not an int, so a value like 5.5 compiles; what the COM side
        /// makes of a fractional edge count isn't shown.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ad)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage RadialGradientRegularPoly([In, MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In] double numEdges_2, [In] double fallOff_3);
        /// <summary>
        /// DANumber counterpart of RadialGradientRegularPoly, so both the edge count and the
        /// falloff can come from other DANumber-returning calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ae)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage RadialGradientRegularPolyAnim([In, MarshalAs(UnmanagedType.Interface)] IDAColor inner_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor outer_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber numEdges_2, [In, MarshalAs(UnmanagedType.Interface)] DANumber fallOff_3);
        /// <summary>
        /// Start and stop colors plus a double falloff. The Anim form below swaps the double for a
        /// DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200af)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage GradientHorizontal([In, MarshalAs(UnmanagedType.Interface)] IDAColor start_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor stop_1, [In] double fallOff_2);
        /// <summary>
        /// DANumber-falloff counterpart of GradientHorizontal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200b0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage GradientHorizontalAnim([In, MarshalAs(UnmanagedType.Interface)] IDAColor start_0, [In, MarshalAs(UnmanagedType.Interface)] IDAColor stop_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber fallOff_2);
        /// <summary>
        /// The hatch methods that follow share one shape: an IDAColor plus a spacing, as a double
        /// in the plain forms and a DANumber in the Anim forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200b1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchHorizontal([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        /// <summary>
        /// DANumber-spacing counterpart of HatchHorizontal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200b2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchHorizontalAnim([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Same signature as HatchHorizontal, at a different DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200b3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchVertical([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        /// <summary>
        /// DANumber-spacing counterpart of HatchVertical.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200b4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchVerticalAnim([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Same shape as the other plain hatch methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200b5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchForwardDiagonal([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        /// <summary>
        /// DANumber-spacing counterpart of HatchForwardDiagonal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200b6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchForwardDiagonalAnim([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Same shape as HatchForwardDiagonal, at its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200b7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchBackwardDiagonal([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        /// <summary>
        /// DANumber-spacing counterpart of HatchBackwardDiagonal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200b8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchBackwardDiagonalAnim([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Same shape as the other plain hatch methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200b9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchCross([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        /// <summary>
        /// DANumber-spacing counterpart of HatchCross.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ba)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchCrossAnim([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Last of the plain hatch methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200bb)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchDiagonalCross([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In] double spacing_1);
        /// <summary>
        /// DANumber-spacing counterpart of HatchDiagonalCross, closing the hatch block.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200bc)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage HatchDiagonalCrossAnim([In, MarshalAs(UnmanagedType.Interface)] IDAColor lineClr_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber spacing_1);
        /// <summary>
        /// Parameter order is top_0, then bottom_1. Both are IDAImage, so passing them the other
        /// way round compiles and reverses which image is named top.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200bd)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage Overlay([In, MarshalAs(UnmanagedType.Interface)] IDAImage top_0, [In, MarshalAs(UnmanagedType.Interface)] IDAImage bottom_1);
        /// <summary>
        /// Restricted list form of Overlay: an int count and a by-reference IDAImage.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200be), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage OverlayArrayEx([In] int imgs_0size, [In, MarshalAs(UnmanagedType.Interface)] ref IDAImage imgs_0);
        /// <summary>
        /// VARIANT form of the overlay list, converted as DAArray converts its argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200bf)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage OverlayArray([In, MarshalAs(UnmanagedType.Struct)] object imgs_0);
        /// <summary>
        /// Both arguments are DANumber. SpotLight below mixes types instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200c3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry SpotLightAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber fullcone_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber cutoff_1);
        /// <summary>
        /// fullcone_0 is a DANumber while cutoff_1 is a plain double, unlike SpotLightAnim where
        /// both are DANumber. A constant for the first argument still needs the DANumber method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200c4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry SpotLight([In, MarshalAs(UnmanagedType.Interface)] DANumber fullcone_0, [In] double cutoff_1);
        /// <summary>
        /// Two DAMatte values, m1_0 then m2_1, returning a DAMatte. IntersectMatte and
        /// DifferenceMatte share the signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200d2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAMatte UnionMatte([In, MarshalAs(UnmanagedType.Interface)] DAMatte m1_0, [In, MarshalAs(UnmanagedType.Interface)] DAMatte m2_1);
        /// <summary>
        /// Same signature as UnionMatte.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200d3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAMatte IntersectMatte([In, MarshalAs(UnmanagedType.Interface)] DAMatte m1_0, [In, MarshalAs(UnmanagedType.Interface)] DAMatte m2_1);
        /// <summary>
        /// Same signature as UnionMatte. The order of m1_0 and m2_1 matters for the difference and
        /// isn't checked by the compiler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200d4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAMatte DifferenceMatte([In, MarshalAs(UnmanagedType.Interface)] DAMatte m1_0, [In, MarshalAs(UnmanagedType.Interface)] DAMatte m2_1);
        /// <summary>
        /// Builds a DAMatte from a DAPath2, linking the path methods below to the matte combinators
        /// above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200d5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAMatte FillMatte([In, MarshalAs(UnmanagedType.Interface)] DAPath2 p_0);
        /// <summary>
        /// Takes a DAString and an IDAFontStyle; the font style comes from Font or FontAnim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200d6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAMatte TextMatte([In, MarshalAs(UnmanagedType.Interface)] DAString str_0, [In, MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// An IDAImage with a double depth, returning a DAMontage.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200d8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAMontage ImageMontage([In, MarshalAs(UnmanagedType.Interface)] IDAImage im_0, [In] double depth_1);
        /// <summary>
        /// Same as ImageMontage with depth as a DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200d9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAMontage ImageMontageAnim([In, MarshalAs(UnmanagedType.Interface)] IDAImage im_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber depth_1);
        /// <summary>
        /// Binary montage union. UnionMontageArray and UnionMontageArrayEx near the end take lists.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200da)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAMontage UnionMontage([In, MarshalAs(UnmanagedType.Interface)] DAMontage m1_0, [In, MarshalAs(UnmanagedType.Interface)] DAMontage m2_1);
        /// <summary>
        /// Binary path concatenation in order p1_0 then p2_1. The array forms follow.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200db)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 Concat([In, MarshalAs(UnmanagedType.Interface)] DAPath2 p1_0, [In, MarshalAs(UnmanagedType.Interface)] DAPath2 p2_1);
        /// <summary>
        /// Restricted list form of Concat: an int count and a by-reference DAPath2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200dc), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 ConcatArrayEx([In] int paths_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DAPath2 paths_0);
        /// <summary>
        /// VARIANT form of the path concatenation list.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200dd)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 ConcatArray([In, MarshalAs(UnmanagedType.Struct)] object paths_0);
        /// <summary>
        /// Two DAPoint2 arguments; they come from Point2, Point2Anim or the polar point methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200de)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 Line([In, MarshalAs(UnmanagedType.Interface)] DAPoint2 p1_0, [In, MarshalAs(UnmanagedType.Interface)] DAPoint2 p2_1);
        /// <summary>
        /// A single DAPoint2 argument, returning a DAPath2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200df)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 Ray([In, MarshalAs(UnmanagedType.Interface)] DAPoint2 pt_0);
        /// <summary>
        /// DAString and IDAFontStyle in, DAPath2 out. StringPath below takes a managed string
        /// instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200e0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 StringPathAnim([In, MarshalAs(UnmanagedType.Interface)] DAString str_0, [In, MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// Takes the text as a BSTR, so no DAString wrapping is needed; TextPath further down takes
        /// a DAString.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200e1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 StringPath([In, MarshalAs(UnmanagedType.BStr)] string str_0, [In, MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// Restricted form: an int count followed by one DAPoint2 by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200e2), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 PolylineEx([In] int points_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0);
        /// <summary>
        /// VARIANT form of PolylineEx, taking the points as a single converted array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200e3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 Polyline([In, MarshalAs(UnmanagedType.Struct)] object points_0);
        /// <summary>
        /// Two count/by-reference pairs: DAPoint2 points and DANumber codes. The counts are passed
        /// separately, so keeping them in line with their data is the caller's job.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200e4), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 PolydrawPathEx([In] int points_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0, [In] int codes_1size, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber codes_1);
        /// <summary>
        /// VARIANT form of PolydrawPathEx: points, then codes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200e5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 PolydrawPath([In, MarshalAs(UnmanagedType.Struct)] object points_0, [In, MarshalAs(UnmanagedType.Struct)] object codes_1);
        /// <summary>
        /// Four doubles by value: start angle, end angle, arc width and arc height. ArcDegrees has
        /// the identical signature, so only the method name separates radians from degrees.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200e6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 ArcRadians([In] double startAngle_0, [In] double endAngle_1, [In] double arcWidth_2, [In] double arcHeight_3);
        /// <summary>
        /// DANumber counterpart of ArcRadians; no DANumber-taking degrees variant is declared.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200e7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 ArcRadiansAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber startAngle_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber endAngle_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber arcWidth_2, [In, MarshalAs(UnmanagedType.Interface)] DANumber arcHeight_3);
        /// <summary>
        /// Same four doubles as ArcRadians. Passing a radians value here compiles, so the unit is
        /// checked only by the choice of method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200e8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 ArcDegrees([In] double startAngle_0, [In] double endAngle_1, [In] double arcWidth_2, [In] double arcHeight_3);
        /// <summary>
        /// Same parameter list as ArcRadians, returning a DAPath2 for the pie shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200e9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 PieRadians([In] double startAngle_0, [In] double endAngle_1, [In] double arcWidth_2, [In] double arcHeight_3);
        /// <summary>
        /// DANumber counterpart of PieRadians.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ea)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 PieRadiansAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber startAngle_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber endAngle_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber arcWidth_2, [In, MarshalAs(UnmanagedType.Interface)] DANumber arcHeight_3);
        /// <summary>
        /// Degrees counterpart of PieRadians, with the same four-double signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200eb)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 PieDegrees([In] double startAngle_0, [In] double endAngle_1, [In] double arcWidth_2, [In] double arcHeight_3);
        /// <summary>
        /// Width and height as doubles. OvalAnim takes them as DANumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ec)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 Oval([In] double width_0, [In] double height_1);
        /// <summary>
        /// DANumber counterpart of Oval.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ed)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 OvalAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber width_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber height_1);
        /// <summary>
        /// Same two-double shape as Oval, at its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ee)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 Rect([In] double width_0, [In] double height_1);
        /// <summary>
        /// DANumber counterpart of Rect.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ef)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 RectAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber width_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber height_1);
        /// <summary>
        /// Four doubles: width, height, then corner arc width and height. Since all four are
        /// double, a positional swap compiles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200f0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 RoundRect([In] double width_0, [In] double height_1, [In] double cornerArcWidth_2, [In] double cornerArcHeight_3);
        /// <summary>
        /// DANumber counterpart of RoundRect, with the same four roles in the same order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200f1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 RoundRectAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber width_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber height_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber cornerArcWidth_2, [In, MarshalAs(UnmanagedType.Interface)] DANumber cornerArcHeight_3);
        /// <summary>
        /// Two count/by-reference pairs: DAPoint2 points, then DANumber knots.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200f2), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 CubicBSplinePathEx([In] int points_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0, [In] int knots_1size, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber knots_1);
        /// <summary>
        /// VARIANT form of CubicBSplinePathEx: points, then knots.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200f3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 CubicBSplinePath([In, MarshalAs(UnmanagedType.Struct)] object points_0, [In, MarshalAs(UnmanagedType.Struct)] object knots_1);
        /// <summary>
        /// Same parameter types as StringPathAnim, a DAString and an IDAFontStyle, at a separate
        /// DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200f4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPath2 TextPath([In, MarshalAs(UnmanagedType.Interface)] DAString obsolete1_0, [In, MarshalAs(UnmanagedType.Interface)] IDAFontStyle obsolete2_1);
        /// <summary>
        /// Restricted list form of Mix: an int count and a by-reference DASound.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200f6), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound MixArrayEx([In] int snds_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DASound snds_0);
        /// <summary>
        /// VARIANT form of the sound mix list.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200f7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DASound MixArray([In, MarshalAs(UnmanagedType.Struct)] object snds_0);
        /// <summary>
        /// Font name as DAString and size as DANumber, plus an IDAColor. Font below takes a managed
        /// string and a double instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200fa)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAFontStyle FontAnim([In, MarshalAs(UnmanagedType.Interface)] DAString str_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber size_1, [In, MarshalAs(UnmanagedType.Interface)] IDAColor col_2);
        /// <summary>
        /// The font name goes as a BSTR and the size as a double, so no wrapping is needed for
        /// constants. The IDAColor is the same kind FontAnim takes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200fb)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAFontStyle Font([In, MarshalAs(UnmanagedType.BStr)] string str_0, [In] double size_1, [In, MarshalAs(UnmanagedType.Interface)] IDAColor col_2);
        /// <summary>
        /// DAString text with an IDAFontStyle, returning an IDAImage. StringImage below takes a
        /// managed string instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200fc)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage StringImageAnim([In, MarshalAs(UnmanagedType.Interface)] DAString str_0, [In, MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// BSTR counterpart of StringImageAnim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200fd)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage StringImage([In, MarshalAs(UnmanagedType.BStr)] string str_0, [In, MarshalAs(UnmanagedType.Interface)] IDAFontStyle fs_1);
        /// <summary>
        /// Same parameter types as StringImageAnim, at its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200fe)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage TextImageAnim([In, MarshalAs(UnmanagedType.Interface)] DAString obsoleted1_0, [In, MarshalAs(UnmanagedType.Interface)] IDAFontStyle obsoleted2_1);
        /// <summary>
        /// Same parameter types as StringImage, at its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ff)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage TextImage([In, MarshalAs(UnmanagedType.BStr)] string obsoleted1_0, [In, MarshalAs(UnmanagedType.Interface)] IDAFontStyle obsoleted2_1);
        /// <summary>
        /// x and y as DANumber, returning a DAVector2. Vector2 below takes two doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020104)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 Vector2Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber y_1);
        /// <summary>
        /// Double counterpart of Vector2Anim. The result feeds AddVector2, DotVector2,
        /// Translate2Vector and the other vector-taking methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020105)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 Vector2([In] double x_0, [In] double y_1);
        /// <summary>
        /// x and y as DANumber, returning a DAPoint2. Point and vector are separate interface
        /// types, so passing one where the other is expected doesn't compile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020106)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 Point2Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber y_1);
        /// <summary>
        /// Double counterpart of Point2Anim; a usual source of DAPoint2 for Line, Polyline and
        /// Translate2Point.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020107)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 Point2([In] double x_0, [In] double y_1);
        /// <summary>
        /// Angle then radius, as DANumber. Swapping them compiles, since both have the same type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020108)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 Vector2PolarAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber theta_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber radius_1);
        /// <summary>
        /// Double counterpart of Vector2PolarAnim. Vector2PolarDegrees below has the identical
        /// signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020109)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 Vector2Polar([In] double theta_0, [In] double radius_1);
        /// <summary>
        /// Same two doubles as Vector2Polar, so the unit of theta_0 is set only by which method is
        /// called.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002010a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 Vector2PolarDegrees([In] double theta_0, [In] double radius_1);
        /// <summary>
        /// Polar point construction from two DANumber values, theta then radius.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002010b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 Point2PolarAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber theta_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber radius_1);
        /// <summary>
        /// Double counterpart of Point2PolarAnim. No degrees variant is declared for points.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002010c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 Point2Polar([In] double theta_0, [In] double radius_1);
        /// <summary>
        /// Two DAVector2 operands, v_0 then u_1, returning a scalar DANumber that can feed the
        /// arithmetic methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002010d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber DotVector2([In, MarshalAs(UnmanagedType.Interface)] DAVector2 v_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector2 u_1);
        /// <summary>
        /// One DAVector2 in and one out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002010e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 NegVector2([In, MarshalAs(UnmanagedType.Interface)] DAVector2 v_0);
        /// <summary>
        /// v1_0 minus v2_1; swapping the operands reverses the resulting vector.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002010f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 SubVector2([In, MarshalAs(UnmanagedType.Interface)] DAVector2 v1_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector2 v2_1);
        /// <summary>
        /// Two DAVector2 values combined into a DAVector2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020110)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 AddVector2([In, MarshalAs(UnmanagedType.Interface)] DAVector2 v1_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector2 v2_1);
        /// <summary>
        /// A point plus a vector yields a point. The argument types differ, so swapping them
        /// doesn't compile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020111)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 AddPoint2Vector([In, MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector2 v_1);
        /// <summary>
        /// Point minus vector, again returning a DAPoint2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020112)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint2 SubPoint2Vector([In, MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector2 v_1);
        /// <summary>
        /// Two points in and a DAVector2 out. Order p1_0, p2_1 decides the direction of the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020113)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector2 SubPoint2([In, MarshalAs(UnmanagedType.Interface)] DAPoint2 p1_0, [In, MarshalAs(UnmanagedType.Interface)] DAPoint2 p2_1);
        /// <summary>
        /// Scalar DANumber from two DAPoint2 values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020114)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber DistancePoint2([In, MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, [In, MarshalAs(UnmanagedType.Interface)] DAPoint2 q_1);
        /// <summary>
        /// Same signature as DistancePoint2, at the next DispId. The DispId then jumps from
        /// 0x60020115 to 0x6002011b.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020115)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber DistanceSquaredPoint2([In, MarshalAs(UnmanagedType.Interface)] DAPoint2 p_0, [In, MarshalAs(UnmanagedType.Interface)] DAPoint2 q_1);
        /// <summary>
        /// Three DANumber components returning a DAVector3, the three-dimensional counterpart of
        /// Vector2Anim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002011b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 Vector3Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber y_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber z_2);
        /// <summary>
        /// Double counterpart of Vector3Anim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002011c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 Vector3([In] double x_0, [In] double y_1, [In] double z_2);
        /// <summary>
        /// Three DANumber components returning a DAPoint3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002011d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint3 Point3Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber y_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber z_2);
        /// <summary>
        /// Double counterpart of Point3Anim; a usual source of DAPoint3 for LookAtFrom and
        /// Translate3Point.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002011e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint3 Point3([In] double x_0, [In] double y_1, [In] double z_2);
        /// <summary>
        /// Parameter order is xyAngle_0, yzAngle_1, radius_2. The spherical point methods below
        /// start with zxAngle instead, so the two families don't share a first argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002011f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 Vector3SphericalAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber xyAngle_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber yzAngle_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber radius_2);
        /// <summary>
        /// Double counterpart of Vector3SphericalAnim, in the same argument order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020120)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 Vector3Spherical([In] double xyAngle_0, [In] double yzAngle_1, [In] double radius_2);
        /// <summary>
        /// Parameter order is zxAngle_0, xyAngle_1, radius_2, which differs from the vector
        /// spherical methods; copying arguments between the two compiles but shifts their roles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020121)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint3 Point3SphericalAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber zxAngle_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber xyAngle_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber radius_2);
        /// <summary>
        /// Double counterpart of Point3SphericalAnim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020122)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint3 Point3Spherical([In] double zxAngle_0, [In] double xyAngle_1, [In] double radius_2);
        /// <summary>
        /// Scalar DANumber from two DAVector3 operands.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020123)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber DotVector3([In, MarshalAs(UnmanagedType.Interface)] DAVector3 v_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector3 u_1);
        /// <summary>
        /// Returns a DAVector3, not a scalar. The order of v_0 and u_1 matters, since the cross
        /// product is anticommutative, and both share one type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020124)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 CrossVector3([In, MarshalAs(UnmanagedType.Interface)] DAVector3 v_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector3 u_1);
        /// <summary>
        /// One DAVector3 in and one out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020125)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 NegVector3([In, MarshalAs(UnmanagedType.Interface)] DAVector3 v_0);
        /// <summary>
        /// v1_0 minus v2_1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020126)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 SubVector3([In, MarshalAs(UnmanagedType.Interface)] DAVector3 v1_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector3 v2_1);
        /// <summary>
        /// Sum of two DAVector3 values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020127)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 AddVector3([In, MarshalAs(UnmanagedType.Interface)] DAVector3 v1_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector3 v2_1);
        /// <summary>
        /// Point plus vector yields a point, with argument types that can't be swapped.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020128)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint3 AddPoint3Vector([In, MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector3 v_1);
        /// <summary>
        /// Point minus vector, returning a DAPoint3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020129)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAPoint3 SubPoint3Vector([In, MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector3 v_1);
        /// <summary>
        /// Two points in, a DAVector3 out, directed by the order p1_0 then p2_1.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002012a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAVector3 SubPoint3([In, MarshalAs(UnmanagedType.Interface)] DAPoint3 p1_0, [In, MarshalAs(UnmanagedType.Interface)] DAPoint3 p2_1);
        /// <summary>
        /// Scalar DANumber from two DAPoint3 values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002012b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber DistancePoint3([In, MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, [In, MarshalAs(UnmanagedType.Interface)] DAPoint3 q_1);
        /// <summary>
        /// Same signature as DistancePoint3. The DispId skips 0x6002012d before Translate3Anim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002012c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber DistanceSquaredPoint3([In, MarshalAs(UnmanagedType.Interface)] DAPoint3 p_0, [In, MarshalAs(UnmanagedType.Interface)] DAPoint3 q_1);
        /// <summary>
        /// Three DANumber offsets returning a DATransform3. Translate3 and Translate3Rate below
        /// both take three doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002012e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Translate3Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber tx_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber ty_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber tz_2);
        /// <summary>
        /// Same parameter list as Translate3Rate, so the choice between them rests only on the
        /// method name and its DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002012f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Translate3([In] double tx_0, [In] double ty_1, [In] double tz_2);
        /// <summary>
        /// Three doubles, identical in type and order to Translate3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020130)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Translate3Rate([In] double tx_0, [In] double ty_1, [In] double tz_2);
        /// <summary>
        /// One DAVector3 in place of three separate components.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020131)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Translate3Vector([In, MarshalAs(UnmanagedType.Interface)] DAVector3 delta_0);
        /// <summary>
        /// Takes a DAPoint3 instead of a vector, so a point from Point3 can be passed without
        /// converting it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020132)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Translate3Point([In, MarshalAs(UnmanagedType.Interface)] DAPoint3 new_origin_0);
        /// <summary>
        /// Three DANumber scale factors for the x, y and z axes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020133)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Scale3Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber y_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber z_2);
        /// <summary>
        /// Same three-double list as Scale3Rate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020134)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Scale3([In] double x_0, [In] double y_1, [In] double z_2);
        /// <summary>
        /// Same parameter list as Scale3, at its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020135)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Scale3Rate([In] double x_0, [In] double y_1, [In] double z_2);
        /// <summary>
        /// One DAVector3 holding all three factors.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020136)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Scale3Vector([In, MarshalAs(UnmanagedType.Interface)] DAVector3 scale_vec_0);
        /// <summary>
        /// One DANumber applied as a single factor, unlike the three-factor forms.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020137)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Scale3UniformAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber uniform_scale_0);
        /// <summary>
        /// Double counterpart of Scale3UniformAnim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020138)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Scale3Uniform([In] double uniform_scale_0);
        /// <summary>
        /// Same single-double signature as Scale3Uniform.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020139)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Scale3UniformRate([In] double uniform_scale_0);
        /// <summary>
        /// A DAVector3 axis plus a DANumber angle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002013a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Rotate3Anim([In, MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber angle_1);
        /// <summary>
        /// Axis as DAVector3, angle as double. Rotate3Rate, Rotate3Degrees and Rotate3RateDegrees
        /// share this exact signature, so the angle unit is fixed only by which name is called.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002013b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Rotate3([In, MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, [In] double angle_1);
        /// <summary>
        /// Same signature as Rotate3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002013c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Rotate3Rate([In, MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, [In] double angle_1);
        /// <summary>
        /// Same signature as Rotate3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002013d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Rotate3Degrees([In, MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, [In] double angle_1);
        /// <summary>
        /// Same signature as Rotate3; the fourth method sharing that parameter list.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002013e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Rotate3RateDegrees([In, MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0, [In] double angle_1);
        /// <summary>
        /// Two DANumber values, a_0 and b_1. The shear methods come in Anim, plain and Rate forms
        /// for each of the x, y and z axes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002013f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 XShear3Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber a_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber b_1);
        /// <summary>
        /// Double counterpart of XShear3Anim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020140)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 XShear3([In] double a_0, [In] double b_1);
        /// <summary>
        /// Same two-double signature as XShear3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020141)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 XShear3Rate([In] double a_0, [In] double b_1);
        /// <summary>
        /// y-axis shear from two DANumber values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020142)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 YShear3Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber c_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber d_1);
        /// <summary>
        /// Double counterpart of YShear3Anim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020143)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 YShear3([In] double c_0, [In] double d_1);
        /// <summary>
        /// Same signature as YShear3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020144)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 YShear3Rate([In] double c_0, [In] double d_1);
        /// <summary>
        /// z-axis shear from two DANumber values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020145)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 ZShear3Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber e_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber f_1);
        /// <summary>
        /// Double counterpart of ZShear3Anim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020146)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 ZShear3([In] double e_0, [In] double f_1);
        /// <summary>
        /// Same signature as ZShear3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020147)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 ZShear3Rate([In] double e_0, [In] double f_1);
        /// <summary>
        /// Restricted form: an int count and one DANumber by reference, returning a DATransform3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020148), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Transform4x4AnimEx([In] int m_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber m_0);
        /// <summary>
        /// VARIANT form of Transform4x4AnimEx. A managed DANumber array becomes a SAFEARRAY of
        /// VARIANTs, each holding an interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020149)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Transform4x4Anim([In, MarshalAs(UnmanagedType.Struct)] object m_0);
        /// <summary>
        /// Two DATransform3 values in order a_0 then b_1. Transform composition generally isn't
        /// commutative, and the compiler can't catch swapped arguments of the same type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002014a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Compose3([In, MarshalAs(UnmanagedType.Interface)] DATransform3 a_0, [In, MarshalAs(UnmanagedType.Interface)] DATransform3 b_1);
        /// <summary>
        /// Restricted list form of Compose3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002014b), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Compose3ArrayEx([In] int xfs_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DATransform3 xfs_0);
        /// <summary>
        /// VARIANT list form of Compose3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002014c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 Compose3Array([In, MarshalAs(UnmanagedType.Struct)] object xfs_0);
        /// <summary>
        /// Order is to_0, then from_1, then up_2. The first two are both DAPoint3, so passing them
        /// as from then to compiles and silently changes the transform.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002014d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform3 LookAtFrom([In, MarshalAs(UnmanagedType.Interface)] DAPoint3 to_0, [In, MarshalAs(UnmanagedType.Interface)] DAPoint3 from_1, [In, MarshalAs(UnmanagedType.Interface)] DAVector3 up_2);
        /// <summary>
        /// Two DANumber offsets returning a DATransform2; the two-dimensional block mirrors the
        /// three-dimensional one above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002014f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Translate2Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber tx_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber ty_1);
        /// <summary>
        /// Same two-double signature as Translate2Rate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020150)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Translate2([In] double tx_0, [In] double ty_1);
        /// <summary>
        /// Same parameter list as Translate2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020151)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Translate2Rate([In] double tx_0, [In] double ty_1);
        /// <summary>
        /// One DAVector2 offset.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020152)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Translate2Vector([In, MarshalAs(UnmanagedType.Interface)] DAVector2 delta_0);
        /// <summary>
        /// One DAPoint2 instead of a vector.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020153)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Translate2Point([In, MarshalAs(UnmanagedType.Interface)] DAPoint2 pos_0);
        /// <summary>
        /// Two DANumber scale factors.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020154)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Scale2Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber x_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber y_1);
        /// <summary>
        /// Same two-double signature as Scale2Rate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020155)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Scale2([In] double x_0, [In] double y_1);
        /// <summary>
        /// Same parameter list as Scale2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020156)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Scale2Rate([In] double x_0, [In] double y_1);
        /// <summary>
        /// Same parameter type, one DAVector2, as Scale2Vector below, at the DispId just before it.
        /// A late-bound caller reaches each only through its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020157)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Scale2Vector2([In, MarshalAs(UnmanagedType.Interface)] DAVector2 obsoleteMethod_0);
        /// <summary>
        /// One DAVector2 with both scale factors.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020158)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Scale2Vector([In, MarshalAs(UnmanagedType.Interface)] DAVector2 scale_vec_0);
        /// <summary>
        /// Single DANumber factor.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020159)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Scale2UniformAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber uniform_scale_0);
        /// <summary>
        /// Double counterpart of Scale2UniformAnim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002015a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Scale2Uniform([In] double uniform_scale_0);
        /// <summary>
        /// Same single-double signature as Scale2Uniform.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002015b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Scale2UniformRate([In] double uniform_scale_0);
        /// <summary>
        /// Angle as a DANumber. The two-dimensional rotations need no axis, unlike Rotate3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002015c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Rotate2Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber angle_0);
        /// <summary>
        /// Single double angle. Rotate2Rate, Rotate2Degrees and Rotate2RateDegrees share the
        /// signature, so the method name alone sets the unit.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002015d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Rotate2([In] double angle_0);
        /// <summary>
        /// Same signature as Rotate2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002015e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Rotate2Rate([In] double angle_0);
        /// <summary>
        /// Same signature as Rotate2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002015f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Rotate2Degrees([In] double angle_0);
        /// <summary>
        /// Same signature as Rotate2, completing the four.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020160)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Rotate2RateDegrees([In] double angle_0);
        /// <summary>
        /// One DANumber; the two-dimensional shears take a single value, unlike the two-value
        /// three-dimensional ones.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020161)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 XShear2Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber arg_0);
        /// <summary>
        /// Double counterpart of XShear2Anim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020162)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 XShear2([In] double arg_0);
        /// <summary>
        /// Same signature as XShear2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020163)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 XShear2Rate([In] double arg_0);
        /// <summary>
        /// y-axis counterpart of XShear2Anim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020164)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 YShear2Anim([In, MarshalAs(UnmanagedType.Interface)] DANumber arg_0);
        /// <summary>
        /// Double counterpart of YShear2Anim.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020165)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 YShear2([In] double arg_0);
        /// <summary>
        /// Same signature as YShear2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020166)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 YShear2Rate([In] double arg_0);
        /// <summary>
        /// Restricted form: an int count and a DANumber by reference, returning a DATransform2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020167), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Transform3x2AnimEx([In] int m_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber m_0);
        /// <summary>
        /// VARIANT form of Transform3x2AnimEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020168)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Transform3x2Anim([In, MarshalAs(UnmanagedType.Struct)] object m_0);
        /// <summary>
        /// Two DATransform2 values in order a_0 then b_1. As with Compose3, swapped arguments
        /// compile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020169)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Compose2([In, MarshalAs(UnmanagedType.Interface)] DATransform2 a_0, [In, MarshalAs(UnmanagedType.Interface)] DATransform2 b_1);
        /// <summary>
        /// Restricted list form of Compose2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002016a), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Compose2ArrayEx([In] int xfs_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DATransform2 xfs_0);
        /// <summary>
        /// VARIANT list form of Compose2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002016b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATransform2 Compose2Array([In, MarshalAs(UnmanagedType.Struct)] object xfs_0);
        /// <summary>
        /// A single VARIANT in, a DATuple out. No restricted counterpart is declared for this name;
        /// DATupleEx has a different DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002016c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DATuple Tuple([In, MarshalAs(UnmanagedType.Struct)] object obsolete1);
        /// <summary>
        /// A single VARIANT in, an IDAArray out, at a DispId separate from DAArray. Within this
        /// class the simple name Array in an expression refers to this method, not to System.Array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002016d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAArray Array([In, MarshalAs(UnmanagedType.Struct)] object obsolete1);
        /// <summary>
        /// The DispId changes prefix here, from 0x6002 to 0x6003. The visual is marshaled as
        /// IUnknown, so the compiler accepts any reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry ImportDirect3DRMVisual([In, MarshalAs(UnmanagedType.IUnknown)] object visual);
        /// <summary>
        /// Restricted form: a transform object as IUnknown, an int count and a by-reference
        /// DABehavior for inputs, and a DANumber evaluator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030001), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDADXTransformResult ApplyDXTransformEx([In, MarshalAs(UnmanagedType.IUnknown)] object theXf, [In] int numInputs, [In, MarshalAs(UnmanagedType.Interface)] ref DABehavior inputs, [In, MarshalAs(UnmanagedType.Interface)] DANumber evaluator);
        /// <summary>
        /// All three arguments are VARIANTs, including the evaluator, which is a DANumber interface
        /// in ApplyDXTransformEx. A DANumber can still be passed here, because the marshaler wraps
        /// a COM object in a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDADXTransformResult ApplyDXTransform([In, MarshalAs(UnmanagedType.Struct)] object varXf, [In, MarshalAs(UnmanagedType.Struct)] object inputs, [In, MarshalAs(UnmanagedType.Struct)] object evaluator);
        /// <summary>
        /// Takes a double initial value and returns a DANumber. ModifiableBehavior above takes an
        /// existing behavior instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DANumber ModifiableNumber([In] double initVal);
        /// <summary>
        /// Initial value sent as a BSTR. Null passes as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAString ModifiableString([In, MarshalAs(UnmanagedType.BStr)] string initVal);
        /// <summary>
        /// Same as DAArrayEx plus a uint flags argument. Being unsigned, it accepts 0 through
        /// 4294967295, and a negative int literal needs an explicit unchecked cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030005), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAArray DAArrayEx2([In] int s, [In, MarshalAs(UnmanagedType.Interface)] ref DABehavior pBvrs, [In] uint dwFlags);
        /// <summary>
        /// DAArray with the same trailing uint flags as DAArrayEx2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAArray DAArray2([In, MarshalAs(UnmanagedType.Struct)] object bvrs, [In] uint dwFlags);
        /// <summary>
        /// Sixteen positional parameters: url, wrapType, three triples (origin, z axis, y axis), a
        /// texture origin pair, a texture scale pair, and Flags. Nine consecutive doubles are easy
        /// to shift by one, so calling with C# named arguments such as `zAxisX: 0` keeps each value
        /// in its slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry ImportGeometryWrapped([In, MarshalAs(UnmanagedType.BStr)] string url, [In] int wrapType, [In] double originX, [In] double originY, [In] double originZ, [In] double zAxisX, [In] double zAxisY, [In] double zAxisZ, [In] double yAxisX, [In] double yAxisY, [In] double yAxisZ, [In] double texOriginX, [In] double texOriginY, [In] double texScaleX, [In] double texScaleY, [In] uint Flags);
        /// <summary>
        /// Same sixteen parameters as ImportGeometryWrapped with an IDAGeometry appended last. Like
        /// the other async forms, it returns DAImportationResult.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAImportationResult ImportGeometryWrappedAsync([In, MarshalAs(UnmanagedType.BStr)] string url, [In] int wrapType, [In] double originX, [In] double originY, [In] double originZ, [In] double zAxisX, [In] double zAxisY, [In] double zAxisZ, [In] double yAxisX, [In] double yAxisY, [In] double yAxisZ, [In] double texOriginX, [In] double texOriginY, [In] double texScaleX, [In] double texScaleY, [In] uint Flags, [In, MarshalAs(UnmanagedType.Interface)] IDAGeometry pGeoStandIn);
        /// <summary>
        /// Same wrapping parameters as ImportGeometryWrapped, with an IUnknown visual in place of
        /// the url.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry ImportDirect3DRMVisualWrapped([In, MarshalAs(UnmanagedType.IUnknown)] object visual, [In] int wrapType, [In] double originX, [In] double originY, [In] double originZ, [In] double zAxisX, [In] double zAxisY, [In] double zAxisZ, [In] double yAxisX, [In] double yAxisY, [In] double yAxisZ, [In] double texOriginX, [In] double texOriginY, [In] double texScaleX, [In] double texScaleY, [In] uint Flags);
        /// <summary>
        /// Same first two arguments as UntilNotify, but a BSTR replaces the IDAUntilNotifier
        /// interface, so no managed callback object is involved.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior UntilNotifyScript([In, MarshalAs(UnmanagedType.Interface)] DABehavior b0_0, [In, MarshalAs(UnmanagedType.Interface)] IDAEvent event_1, [In, MarshalAs(UnmanagedType.BStr)] string scriptlet_2);
        /// <summary>
        /// Restricted list form of UnionMontage: an int count and a by-reference DAMontage.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000c), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAMontage UnionMontageArrayEx([In] int mtgs_0size, [In, MarshalAs(UnmanagedType.Interface)] ref DAMontage mtgs_0);
        /// <summary>
        /// VARIANT list form of UnionMontage.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAMontage UnionMontageArray([In, MarshalAs(UnmanagedType.Struct)] object mtgs_0);
        /// <summary>
        /// The DispId prefix changes again, to 0x6004. Takes a url as BSTR and returns
        /// DAImportationResult, like ImportSound.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60040000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAImportationResult ImportSoundStream([In, MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Same shape as ImportSoundStream, returning DAImportationResult like ImportMovie.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60040001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DAImportationResult ImportMovieStream([In, MarshalAs(UnmanagedType.BStr)] string url);
        /// <summary>
        /// Restricted list form of Sequence: an int and a DABehavior by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60040002), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SequenceArrayEx([In] int sz, [In, MarshalAs(UnmanagedType.Interface)] ref DABehavior bvrs_0);
        /// <summary>
        /// VARIANT list form of Sequence; the result is the base DABehavior and needs a cast for a
        /// specific kind.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60040003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SequenceArray([In, MarshalAs(UnmanagedType.Struct)] object bvrs_0);
        /// <summary>
        /// An int followed by four VARIANTs: positions, normals, UVs and indices. Each VARIANT is
        /// converted from whatever managed array is passed, so the element types the COM side
        /// accepts aren't fixed by this signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60040005)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry TriMesh([In] int nTriangles, [In, MarshalAs(UnmanagedType.Struct)] object positions, [In, MarshalAs(UnmanagedType.Struct)] object normals, [In, MarshalAs(UnmanagedType.Struct)] object UVs, [In, MarshalAs(UnmanagedType.Struct)] object indices);
        /// <summary>
        /// Four count/by-reference pairs: three float data sets and an int index set, each with its
        /// own count. These are value types passed by reference, not interfaces, so the callee
        /// receives addresses of raw floats and ints. The only sizes it gets are the four counts,
        /// so each count has to match its data.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60040006), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAGeometry TriMeshEx([In] int nTriangles, [In] int nPositions, [In] ref float positions, [In] int nNormals, [In] ref float normals, [In] int nUVs, [In] ref float UVs, [In] int nIndices, [In] ref int indices);
        /// <summary>
        /// Offsets and colors, each as a VARIANT, returning an IDAImage.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60040007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage RadialGradientMulticolor([In, MarshalAs(UnmanagedType.Struct)] object offsets, [In, MarshalAs(UnmanagedType.Struct)] object colors);
        /// <summary>
        /// Restricted form: DANumber offsets and IDAColor colors, each behind its own count.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60040008), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage RadialGradientMulticolorEx([In] int nOffsets, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber offsets, [In] int nColors, [In, MarshalAs(UnmanagedType.Interface)] ref IDAColor colors);
        /// <summary>
        /// Same parameter shape as RadialGradientMulticolor, at its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60040009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage LinearGradientMulticolor([In, MarshalAs(UnmanagedType.Struct)] object offsets, [In, MarshalAs(UnmanagedType.Struct)] object colors);
        /// <summary>
        /// Restricted counterpart of LinearGradientMulticolor, with the same two count/by-reference
        /// pairs as RadialGradientMulticolorEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6004000a), TypeLibFunc((short) 1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDAImage LinearGradientMulticolorEx([In] int nOffsets, [In, MarshalAs(UnmanagedType.Interface)] ref DANumber offsets, [In] int nColors, [In, MarshalAs(UnmanagedType.Interface)] ref IDAColor colors);
    }
}

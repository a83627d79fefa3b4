namespace DirectAnimation
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this Guid makes every cast of a COM object to IDA2Statics a QueryInterface
    /// for exactly that IID, so a changed Guid makes those casts throw InvalidCastException. With
    /// no InterfaceType attribute the interface is treated as dual. Early-bound calls go through
    /// vtable slots taken from declaration order, and the DispId values serve late-bound IDispatch
    /// callers. Inserting, removing or reordering members shifts every later slot and sends calls
    /// to the wrong native method without any compile error. No member sets PreserveSig, so a
    /// failing HRESULT from any call is thrown as an exception rather than returned.
    /// </summary>
    [ComImport()]
    [Guid("FA261CF0-C44E-11D1-9BE4-00C04FC2F51D")]
    [TypeLibType(((short)(4176)))]
    public interface IDA2Statics : DirectAnimation.IDAStatics
    {
        
        /// <summary>
        /// The only member that returns nothing, so the only sign of failure a caller gets is the
        /// exception raised for a failing HRESULT. Both arguments travel as COM interface pointers.
        /// The first has to be an object that answers to IDAEvent, for example the one
        /// AppTriggeredEvent returns, and the second is any object that answers to DABehavior.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TriggerEvent([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent @event, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior Data);
        
        /// <summary>
        /// Takes no arguments, so nothing about the new surface can be chosen at creation. All
        /// further work on it goes through the returned IDADrawingSurface, and its lifetime is the
        /// lifetime of the runtime callable wrapper the marshaller builds around that pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDADrawingSurface NewDrawingSurface();
        
        /// <summary>
        /// The URL is marshalled as a BSTR, and a null string reaches the native side as a null
        /// BSTR rather than an empty one. The result is a DAImportationResult, not a ready image or
        /// sound, so the caller has to query that object for the parts it needs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAImportationResult ImportMovie([In] [MarshalAs(UnmanagedType.BStr)] string url);
        
        /// <summary>
        /// Same URL handling as ImportMovie, plus an IDAImage and a DASound passed in that order
        /// after the URL. Both extra arguments are typed interfaces, so the compiler rejects
        /// passing a sound where the image goes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAImportationResult ImportMovieAsync([In] [MarshalAs(UnmanagedType.BStr)] string url, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAImage pImageStandIn, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DASound pSoundStandIn);
        
        /// <summary>
        /// Unlike the other URL importers in this block, this one returns IDAImage directly instead
        /// of a DAImportationResult. The result can go straight into Overlay, ImageMontage or
        /// OverlayArray without an extra query step.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage ImportImage([In] [MarshalAs(UnmanagedType.BStr)] string url);
        
        /// <summary>
        /// The asynchronous image import returns a DAImportationResult and takes one extra IDAImage
        /// after the URL. This matches the shape of ImportMovieAsync without its sound argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAImportationResult ImportImageAsync([In] [MarshalAs(UnmanagedType.BStr)] string url, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAImage pImageStandIn);
        
        /// <summary>
        /// The three key channels are declared as byte, so each is limited to 0 to 255 by the type
        /// itself. A caller holding an int must cast it. In an unchecked context the cast wraps
        /// rather than clamps: (byte)300 is 44, because 300 minus 256 is 44. In a checked context
        /// the same cast throws OverflowException before the call is made.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage ImportImageColorKey([In] [MarshalAs(UnmanagedType.BStr)] string url, [In] byte colorKeyRed, [In] byte colorKeyGreen, [In] byte colorKeyBlue);
        
        /// <summary>
        /// Combines the argument lists of ImportImageAsync and ImportImageColorKey: the URL, the
        /// IDAImage, then red, green and blue bytes in that order. The three bytes share one type,
        /// so a swapped channel compiles and yields a different key color.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAImportationResult ImportImageAsyncColorKey([In] [MarshalAs(UnmanagedType.BStr)] string url, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAImage pImageStandIn, [In] byte colorKeyRed, [In] byte colorKeyGreen, [In] byte colorKeyBlue);
        
        /// <summary>
        /// The URL-only sound import returns a DAImportationResult. Unlike ImportImage, there is no
        /// form here that hands back a DASound directly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAImportationResult ImportSound([In] [MarshalAs(UnmanagedType.BStr)] string url);
        
        /// <summary>
        /// Adds a DASound argument after the URL. This mirrors ImportImageAsync, with the sound
        /// type in place of the image type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAImportationResult ImportSoundAsync([In] [MarshalAs(UnmanagedType.BStr)] string url, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DASound pSoundStandIn);
        
        /// <summary>
        /// Returns IDAGeometry directly from the URL, like ImportImage does for images. The result
        /// can go straight into UnionGeometry or UnionGeometryArray.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAGeometry ImportGeometry([In] [MarshalAs(UnmanagedType.BStr)] string url);
        
        /// <summary>
        /// The asynchronous geometry import takes an IDAGeometry after the URL and returns a
        /// DAImportationResult. ImportGeometryWrappedAsync below extends this same shape with
        /// wrapping parameters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAImportationResult ImportGeometryAsync([In] [MarshalAs(UnmanagedType.BStr)] string url, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAGeometry pGeoStandIn);
        
        /// <summary>
        /// The first argument is marshalled as a bare IUnknown pointer, so the compiler accepts any
        /// object. If a managed object that is not a COM wrapper is passed, the runtime hands the
        /// native side a COM-callable wrapper for it instead. The second argument must answer to
        /// IDAEvent.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage ImportDirectDrawSurface([In] [MarshalAs(UnmanagedType.IUnknown)] object dds, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent updateEvent);
        
        /// <summary>
        /// Takes a DABoolean and two DABehavior arguments and returns the base DABehavior type. A
        /// caller that needs, say, a DANumber back must cast the result. That cast is a
        /// QueryInterface on the returned object and throws InvalidCastException if the object does
        /// not support the requested interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior Cond([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABoolean c, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior i, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior e);
        
        /// <summary>
        /// Ex calling shape: an int count followed by a single by-reference interface slot. The
        /// marshaller passes a pointer to one interface pointer, so the count is the only length
        /// information the native side receives. Because the count is a signed int, a negative
        /// value compiles and is passed through unchanged. The TypeLibFunc flag on this member is
        /// absent from its VARIANT sibling DAArray.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAArray DAArrayEx([In] int s, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DABehavior pBvrs);
        
        /// <summary>
        /// The whole collection travels as one VARIANT. A managed object[] holding COM wrappers is
        /// marshalled as a VARIANT containing a SAFEARRAY, which carries its own bounds, so no
        /// separate count parameter is needed. That is the difference from DAArrayEx just above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAArray DAArray([In] [MarshalAs(UnmanagedType.Struct)] object bvrs);
        
        /// <summary>
        /// Same count-plus-reference shape as DAArrayEx, but it returns DATuple instead of
        /// IDAArray. The two can be swapped in code only if the result type is changed as well.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATuple DATupleEx([In] int s, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DABehavior pBvrs);
        
        /// <summary>
        /// VARIANT form of DATupleEx, shaped exactly like DAArray. Later in the interface, Tuple
        /// and Array have this same one-object signature under different names and DispIds, so a
        /// call that compiles against one of them gives no sign of which native method was meant.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATuple DATuple([In] [MarshalAs(UnmanagedType.Struct)] object bvrs);
        
        /// <summary>
        /// Takes one DABehavior and returns a DABehavior. As with Cond, the returned base type has
        /// to be cast by QueryInterface before type-specific members can be used.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior ModifiableBehavior([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior orig);
        
        /// <summary>
        /// The argument and the result are both IDAArray. A caller gets back the same interface
        /// type it passes in, so the result can flow into any place that accepted the argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAArray UninitializedArray([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAArray typeTmp);
        
        /// <summary>
        /// Tuple counterpart of UninitializedArray, with DATuple in and DATuple out. The two
        /// members differ only in that type, so switching between them is a type change at the call
        /// site.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATuple UninitializedTuple([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DATuple typeTmp);
        
        /// <summary>
        /// Passes three separate count and reference pairs, one each for knots, control points and
        /// weights, followed by a DANumber evaluator. Each count goes with the reference that
        /// follows it, so numKnots describes knots, numPts describes ctrlPts and numWts describes
        /// weights. All three counts are ints, so a mismatch between a count and its collection is
        /// not caught at compile time.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743836)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber NumberBSplineEx([In] int degree, [In] int numKnots, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber knots, [In] int numPts, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber ctrlPts, [In] int numWts, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber weights, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// VARIANT form of NumberBSplineEx. Knots, control points and weights each travel as their
        /// own VARIANT, so each one carries its own bounds, while degree stays a plain int and
        /// evaluator a DANumber.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber NumberBSpline([In] int degree, [In] [MarshalAs(UnmanagedType.Struct)] object knots, [In] [MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In] [MarshalAs(UnmanagedType.Struct)] object weights, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// Same parameter layout as NumberBSplineEx, except the control points are DAPoint2. Knots
        /// and weights stay DANumber in this and every other spline member here, so only the
        /// control point type and the result type change between them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint2 Point2BSplineEx([In] int degree, [In] int numKnots, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber knots, [In] int numPts, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAPoint2 ctrlPts, [In] int numWts, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber weights, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// VARIANT form of Point2BSplineEx. It has the same five-argument shape as NumberBSpline,
        /// and only the returned type, DAPoint2, differs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint2 Point2BSpline([In] int degree, [In] [MarshalAs(UnmanagedType.Struct)] object knots, [In] [MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In] [MarshalAs(UnmanagedType.Struct)] object weights, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// Three-dimensional point counterpart of Point2BSplineEx, with ctrlPts typed as DAPoint3
        /// and a DAPoint3 result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint3 Point3BSplineEx([In] int degree, [In] int numKnots, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber knots, [In] int numPts, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAPoint3 ctrlPts, [In] int numWts, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber weights, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// VARIANT form of Point3BSplineEx. Because the control points travel inside an object, the
        /// compiler cannot check that they are DAPoint3 values the way the Ex form does.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743841)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint3 Point3BSpline([In] int degree, [In] [MarshalAs(UnmanagedType.Struct)] object knots, [In] [MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In] [MarshalAs(UnmanagedType.Struct)] object weights, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// Vector counterpart of Point2BSplineEx, with ctrlPts typed as DAVector2 and a DAVector2
        /// result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743842)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 Vector2BSplineEx([In] int degree, [In] int numKnots, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber knots, [In] int numPts, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAVector2 ctrlPts, [In] int numWts, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber weights, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// VARIANT form of Vector2BSplineEx, with the same five-argument shape as the other plain
        /// spline members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743843)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 Vector2BSpline([In] int degree, [In] [MarshalAs(UnmanagedType.Struct)] object knots, [In] [MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In] [MarshalAs(UnmanagedType.Struct)] object weights, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// Three-dimensional vector counterpart, with ctrlPts typed as DAVector3 and a DAVector3
        /// result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743844)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 Vector3BSplineEx([In] int degree, [In] int numKnots, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber knots, [In] int numPts, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAVector3 ctrlPts, [In] int numWts, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber weights, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// VARIANT form of Vector3BSplineEx. This is the last spline member, and it keeps the int
        /// degree first and the DANumber evaluator last like the rest.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743845)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 Vector3BSpline([In] int degree, [In] [MarshalAs(UnmanagedType.Struct)] object knots, [In] [MarshalAs(UnmanagedType.Struct)] object ctrlPts, [In] [MarshalAs(UnmanagedType.Struct)] object weights, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// The arithmetic members from here through Neg take DANumber behaviors, not doubles, and
        /// return a new DANumber. A literal has to be wrapped first, for example Add(DANumber(2.0),
        /// DANumber(3.0)), which needs three COM calls to build the sum of two constants. The two
        /// operands share one type, so swapping them compiles, which matters for operations like
        /// Pow, Sub, Div, Mod and Atan2.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Pow([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        /// <summary>
        /// The unary numeric members from Abs through ToRadians share one shape: a single DANumber
        /// in and a new DANumber out. Each result can be fed straight back into another of them,
        /// for example Sqrt(Abs(x)).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743847)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Abs([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Sqrt([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743849)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Floor([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743850)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Round([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Ceiling([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Asin([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743853)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Acos([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743854)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Atan([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743855)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Sin([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743856)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Cos([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743857)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Tan([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Exp([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Ln([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        /// <summary>
        /// Log10 sits beside Ln and Exp with the same one-argument shape. The names are the only
        /// thing telling these three apart, so picking the wrong one still compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Log10([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        /// <summary>
        /// ToDegrees and ToRadians have identical signatures. Choosing the wrong one compiles, so
        /// the conversion direction rests entirely on the name used at the call site.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743861)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber ToDegrees([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743862)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber ToRadians([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743863)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Mod([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        /// <summary>
        /// Atan2 takes two DANumber arguments in the order a_0 then b_1. They share a type, so
        /// their order is not checked by the compiler.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743864)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Atan2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743865)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Add([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743866)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Sub([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743867)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Mul([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743868)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Div([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        /// <summary>
        /// The comparison members from LT through NE take two DANumber arguments and return a
        /// DABoolean rather than a DANumber. The result is what Cond, And, Or, Not and Predicate
        /// accept, which is how a numeric comparison becomes a branch or an event.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean LT([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743870)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean LTE([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743871)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean GT([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743872)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean GTE([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743873)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean EQ([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743874)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean NE([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        /// <summary>
        /// Neg is the only numeric member here with the unary shape that is not also listed among
        /// the function-style members, and it returns DANumber like the others.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743875)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Neg([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0);
        
        /// <summary>
        /// InterpolateAnim takes its start, end and duration as DANumber behaviors, so all three
        /// can themselves be built from other members here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743876)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber InterpolateAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber from_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber to_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber duration_2);
        
        /// <summary>
        /// Plain-double counterpart of InterpolateAnim. It needs no DANumber wrapping, so
        /// Interpolate(0, 1, 2) is one COM call, where the Anim form with constants would take
        /// four: three DANumber calls plus the interpolation.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743877)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Interpolate([In] double from_0, [In] double to_1, [In] double duration_2);
        
        /// <summary>
        /// SlowInSlowOutAnim takes four DANumber arguments in the order from, to, duration,
        /// sharpness. All share a type, so a misplaced argument compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743878)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber SlowInSlowOutAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber from_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber to_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber duration_2, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber sharpness_3);
        
        /// <summary>
        /// Plain-double form of SlowInSlowOutAnim, with the same four arguments in the same order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743879)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber SlowInSlowOut([In] double from_0, [In] double to_1, [In] double duration_2, [In] double sharpness_3);
        
        /// <summary>
        /// Takes a DASound and returns IDAGeometry. This is the one member here that turns a sound
        /// into geometry, so its result can go into UnionGeometry alongside imported or light
        /// geometry.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743880)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAGeometry SoundSource([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DASound snd_0);
        
        /// <summary>
        /// Mixes exactly two DASound values. To combine more, either nest calls, where Mix(Mix(a,
        /// b), c) uses two calls for three sounds, or use MixArray with a single VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743881)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound Mix([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DASound left_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DASound right_1);
        
        /// <summary>
        /// And and Or combine two DABoolean values and Not negates one. They operate on booleans,
        /// while AndEvent, OrEvent and NotEvent further down operate on IDAEvent, so the two
        /// families cannot be substituted for each other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743882)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean And([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABoolean a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABoolean b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743883)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean Or([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABoolean a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABoolean b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743884)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean Not([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABoolean a_0);
        
        /// <summary>
        /// Integral and Derivative map a DANumber to a DANumber. Their vector and point relatives
        /// below keep the dimension of their argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743885)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Integral([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743886)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber Derivative([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_0);
        
        /// <summary>
        /// IntegralVector2 and IntegralVector3 keep the vector type of their argument, returning
        /// DAVector2 for DAVector2 and DAVector3 for DAVector3.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743887)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 IntegralVector2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 v_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743888)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 IntegralVector3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743889)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 DerivativeVector2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 v_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743890)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 DerivativeVector3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v_0);
        
        /// <summary>
        /// DerivativePoint2 and DerivativePoint3 take points but return vectors, DAVector2 and
        /// DAVector3. Code that expects a point back from them will not compile.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743891)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 DerivativePoint2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 v_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743892)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 DerivativePoint3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 v_0);
        
        /// <summary>
        /// KeyState takes its key argument as a DANumber behavior, while KeyUp and KeyDown below
        /// take a plain int. A key code held as an int must be wrapped with DANumber before it can
        /// be passed here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743893)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean KeyState([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber n_0);
        
        /// <summary>
        /// KeyUp and KeyDown take a plain int and return IDAEvent rather than DABoolean. Their
        /// results fit Until, ThenEvent and the other event combinators, not Cond.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743894)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent KeyUp([In] int arg_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743895)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent KeyDown([In] int arg_0);
        
        /// <summary>
        /// Wraps a plain double into a DANumber. This is the entry point that turns literals into
        /// the behavior arguments most numeric members require.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743896)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber DANumber([In] double num_0);
        
        /// <summary>
        /// Wraps a managed string, marshalled as a BSTR, into a DAString for use with ConcatString,
        /// StringPathAnim, StringImageAnim, TextMatte and FontAnim.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743897)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAString DAString([In] [MarshalAs(UnmanagedType.BStr)] string str_0);
        
        /// <summary>
        /// Without a MarshalAs attribute, a bool parameter on a COM interface method is marshalled
        /// as VARIANT_BOOL, so true travels as -1 and false as 0 on the native side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743898)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABoolean DABoolean([In] bool num_0);
        
        /// <summary>
        /// Takes a plain double and returns a DANumber, so its result can take part in any of the
        /// numeric members above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743899)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber SeededRandom([In] double arg_0);
        
        /// <summary>
        /// Passes any object as a bare IUnknown pointer, so a managed object that is not a COM
        /// wrapper reaches the native side through a COM-callable wrapper. The returned DAUserData
        /// is a separate interface from the object passed in.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743908)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAUserData UserData([In] [MarshalAs(UnmanagedType.IUnknown)] object data_0);
        
        /// <summary>
        /// Takes a DABehavior, an IDAEvent and an IDAUntilNotifier. UntilNotifyScript further down
        /// has the same first two arguments but takes a BSTR as its third instead of an interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743909)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior UntilNotify([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior b0_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent event_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAUntilNotifier notifier_2);
        
        /// <summary>
        /// Takes two behaviors with an event between them: b0_0, event_1, b1_2. Both behaviors
        /// share the DABehavior type, so swapping them compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743910)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior Until([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior b0_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent event_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior b1_2);
        
        /// <summary>
        /// Drops the third argument of Until and keeps only the behavior and the event.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743911)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior UntilEx([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior b0_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent event_1);
        
        /// <summary>
        /// Takes two DABehavior arguments in the order s1_0, s2_1. They share a type, so their
        /// order is not checked.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743912)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior Sequence([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior s1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior s2_1);
        
        /// <summary>
        /// The FollowPath family returns DATransform2 from a DAPath2. The plain forms take
        /// duration_1 as a double. The Eval and Anim forms take a DANumber second argument instead,
        /// so a constant duration there must be wrapped with DANumber first.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743913)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 FollowPath([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 path_0, [In] System.Double duration_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743914)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 FollowPathAngle([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 path_0, [In] System.Double duration_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743915)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 FollowPathAngleUpright([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 path_0, [In] System.Double duration_1);
        
        /// <summary>
        /// FollowPathEval, FollowPathAngleEval and FollowPathAngleUprightEval have exactly the same
        /// signatures as their Anim counterparts further down, a DAPath2 and a DANumber. Only the
        /// member name and DispId decide which native method runs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743916)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 FollowPathEval([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 path_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber eval_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743917)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 FollowPathAngleEval([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 path_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber eval_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743918)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 FollowPathAngleUprightEval([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 path_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber eval_1);
        
        /// <summary>
        /// The three Anim members here repeat the DAPath2 plus DANumber shape of the Eval members
        /// above, with the parameter names given as they stand.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743919)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 FollowPathAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 obsoleted1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber obsoleted2_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743920)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 FollowPathAngleAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 obsoleted1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber obsoleted2_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743921)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 FollowPathAngleUprightAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 obsoleted1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber obsoleted2_1);
        
        /// <summary>
        /// ConcatString joins two DAString values, while Concat further down joins two DAPath2
        /// values. The names are close, but the compiler keeps them apart by argument type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743922)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAString ConcatString([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAString s1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAString s2_1);
        
        /// <summary>
        /// PerspectiveCamera takes two doubles, focalDist then nearClip, and PerspectiveCameraAnim
        /// takes the same two as DANumber. Both arguments share a type within each form, so their
        /// order is unchecked.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743923)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DACamera PerspectiveCamera([In] System.Double focalDist_0, [In] System.Double nearClip_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743924)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DACamera PerspectiveCameraAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber focalDist_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber nearClip_1);
        
        /// <summary>
        /// ParallelCamera needs only nearClip, as a double here and as a DANumber in
        /// ParallelCameraAnim.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743925)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DACamera ParallelCamera([In] System.Double nearClip_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743926)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DACamera ParallelCameraAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber nearClip_0);
        
        /// <summary>
        /// ColorRgbAnim takes red, green and blue as DANumber behaviors in that order, so each
        /// channel can be animated separately, for example by passing an Interpolate result as one
        /// of them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743927)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAColor ColorRgbAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber red_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber green_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber blue_2);
        
        /// <summary>
        /// Plain-double RGB color. Channels are passed in red, green, blue order, and any double
        /// value compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743928)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAColor ColorRgb([In] System.Double red_0, [In] System.Double green_1, [In] System.Double blue_2);
        
        /// <summary>
        /// The channels are System.Int16, so the compiler accepts -32768 through 32767 for each
        /// one, not just 0 through 255. An int literal such as 255 converts implicitly because it
        /// is a constant that fits. An int variable needs an explicit cast, which in an unchecked
        /// context keeps only the low 16 bits.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743929)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAColor ColorRgb255([In] System.Int16 red_0, [In] System.Int16 green_1, [In] System.Int16 blue_2);
        
        /// <summary>
        /// ColorHsl takes hue, saturation and lum as doubles in that order. ColorHslAnim below
        /// takes the same three as DANumber.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743930)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAColor ColorHsl([In] System.Double hue_0, [In] System.Double saturation_1, [In] System.Double lum_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743931)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAColor ColorHslAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber hue_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber saturation_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber lum_2);
        
        /// <summary>
        /// Turns a DABoolean into an IDAEvent. It is the bridge from the comparison members such as
        /// LT or EQ into the event combinators and Until.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743950)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent Predicate([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABoolean b_0);
        
        /// <summary>
        /// NotEvent, AndEvent, OrEvent and ThenEvent work on IDAEvent values only. AndEvent,
        /// OrEvent and ThenEvent each take two events of the same type, so their order is not
        /// checked by the compiler.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743951)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent NotEvent([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent event_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743952)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent AndEvent([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent e1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent e2_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743953)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent OrEvent([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent e1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent e2_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743954)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent ThenEvent([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent e1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent e2_1);
        
        /// <summary>
        /// TimerAnim takes its argument as a DANumber, while Timer below takes a plain double. Both
        /// return IDAEvent.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743961)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent TimerAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber n_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743962)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent Timer([In] double n_0);
        
        /// <summary>
        /// Takes no arguments and returns an IDAEvent, the type TriggerEvent accepts as its first
        /// argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743963)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent AppTriggeredEvent();
        
        /// <summary>
        /// Takes a BSTR, an IDAEvent and another BSTR in that order, with the parameter names given
        /// as they stand. The two strings share a type, so swapping them compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743964)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAEvent ScriptCallback([In] [MarshalAs(UnmanagedType.BStr)] string obsolete1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent obsolete2_1, [In] [MarshalAs(UnmanagedType.BStr)] string obsolete3_2);
        
        /// <summary>
        /// Joins exactly two IDAGeometry values. UnionGeometryArrayEx and UnionGeometryArray take
        /// any number instead.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743966)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAGeometry UnionGeometry([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAGeometry g1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAGeometry g2_1);
        
        /// <summary>
        /// Count-plus-reference form for geometry. imgs_0size is the only length the native side
        /// receives with the single by-reference slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743967)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAGeometry UnionGeometryArrayEx([In] int imgs_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.IDAGeometry imgs_0);
        
        /// <summary>
        /// VARIANT form of the geometry union. The collection's SAFEARRAY bounds replace the
        /// explicit count of the Ex form.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743968)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAGeometry UnionGeometryArray([In] [MarshalAs(UnmanagedType.Struct)] object imgs_0);
        
        /// <summary>
        /// Builds an image from one IDAColor. Any color member above, ColorRgb, ColorRgb255 or
        /// ColorHsl, can supply it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743971)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage SolidColorImage([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor col_0);
        
        /// <summary>
        /// Carries two separate count-plus-reference pairs, one for DAPoint2 points and one for
        /// IDAColor colors. points_0size and colors_1size are independent ints, so nothing at
        /// compile time ties the number of colors to the number of points.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743972)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage GradientPolygonEx([In] int points_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAPoint2 points_0, [In] int colors_1size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.IDAColor colors_1);
        
        /// <summary>
        /// VARIANT form of GradientPolygonEx. Points and colors travel as two VARIANTs, each with
        /// its own bounds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743973)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage GradientPolygon([In] [MarshalAs(UnmanagedType.Struct)] object points_0, [In] [MarshalAs(UnmanagedType.Struct)] object colors_1);
        
        /// <summary>
        /// Unlike GradientPolygonEx, the two colors here are single IDAColor arguments placed
        /// before the points. Only the points use the count-plus-reference pair, and fallOff_3 is a
        /// plain double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743974)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage RadialGradientPolygonEx([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor inner_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor outer_1, [In] int points_2size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAPoint2 points_2, [In] System.Double fallOff_3);
        
        /// <summary>
        /// VARIANT form of RadialGradientPolygonEx, with the points as one VARIANT between the two
        /// colors and the double fallOff.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743975)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage RadialGradientPolygon([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor inner_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor outer_1, [In] [MarshalAs(UnmanagedType.Struct)] object points_2, [In] System.Double fallOff_3);
        
        /// <summary>
        /// Same as RadialGradientPolygonEx except that fallOff_3 is a DANumber, so the fall-off can
        /// be driven by another behavior.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743976)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage RadialGradientPolygonAnimEx([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor inner_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor outer_1, [In] int points_2size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAPoint2 points_2, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber fallOff_3);
        
        /// <summary>
        /// VARIANT form of RadialGradientPolygonAnimEx, with points as a VARIANT and fallOff as a
        /// DANumber.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743977)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage RadialGradientPolygonAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor inner_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor outer_1, [In] [MarshalAs(UnmanagedType.Struct)] object points_2, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber fallOff_3);
        
        /// <summary>
        /// Takes four IDAColor arguments in the order lowerLeft, upperLeft, upperRight, lowerRight.
        /// All four share a type, so a color given for the wrong corner compiles without warning.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743978)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage GradientSquare([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lowerLeft_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor upperLeft_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor upperRight_2, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lowerRight_3);
        
        /// <summary>
        /// RadialGradientSquare takes inner then outer color and a double fallOff.
        /// RadialGradientSquareAnim takes the same with a DANumber fallOff.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743979)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage RadialGradientSquare([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor inner_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor outer_1, [In] System.Double fallOff_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743980)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage RadialGradientSquareAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor inner_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor outer_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber fallOff_2);
        
        /// <summary>
        /// numEdges_2 is declared as a double here, not an int, so fractional edge counts compile.
        /// The Anim form takes it as a DANumber.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743981)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage RadialGradientRegularPoly([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor inner_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor outer_1, [In] System.Double numEdges_2, [In] System.Double fallOff_3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743982)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage RadialGradientRegularPolyAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor inner_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor outer_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber numEdges_2, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber fallOff_3);
        
        /// <summary>
        /// GradientHorizontal takes start and stop colors and a double fallOff.
        /// GradientHorizontalAnim takes a DANumber fallOff instead.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743983)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage GradientHorizontal([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor start_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor stop_1, [In] System.Double fallOff_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743984)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage GradientHorizontalAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor start_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor stop_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber fallOff_2);
        
        /// <summary>
        /// Each hatch pattern from here through HatchDiagonalCrossAnim comes as a pair: an IDAColor
        /// line color with a double spacing, and an Anim form with a DANumber spacing. Within a
        /// pair, only the spacing type differs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743985)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchHorizontal([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] System.Double spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743986)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchHorizontalAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743987)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchVertical([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] System.Double spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743988)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchVerticalAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743989)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchForwardDiagonal([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] System.Double spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743990)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchForwardDiagonalAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743991)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchBackwardDiagonal([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] System.Double spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743992)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchBackwardDiagonalAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743993)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchCross([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] System.Double spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743994)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchCrossAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743995)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchDiagonalCross([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] System.Double spacing_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743996)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage HatchDiagonalCrossAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor lineClr_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber spacing_1);
        
        /// <summary>
        /// Takes exactly two images in the order top_0 then bottom_1. Both are IDAImage, so
        /// reversing them compiles without complaint.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743997)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage Overlay([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAImage top_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAImage bottom_1);
        
        /// <summary>
        /// Count-plus-reference form for overlaying many images. imgs_0size is the only length
        /// information sent with the single slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743998)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage OverlayArrayEx([In] int imgs_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.IDAImage imgs_0);
        
        /// <summary>
        /// VARIANT form of the image overlay. The SAFEARRAY's bounds take the place of the Ex
        /// form's count.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743999)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage OverlayArray([In] [MarshalAs(UnmanagedType.Struct)] object imgs_0);
        
        /// <summary>
        /// SpotLightAnim takes both fullcone_0 and cutoff_1 as DANumber, and both results are
        /// IDAGeometry.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744003)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAGeometry SpotLightAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber fullcone_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber cutoff_1);
        
        /// <summary>
        /// Only cutoff_1 is a plain double here. fullcone_0 stays a DANumber even in this non-Anim
        /// form, so it still has to be built with DANumber or another numeric member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744004)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAGeometry SpotLight([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber fullcone_0, [In] System.Double cutoff_1);
        
        /// <summary>
        /// UnionMatte, IntersectMatte and DifferenceMatte share one signature of two DAMatte
        /// arguments. Picking the wrong operation, or swapping m1_0 and m2_1, compiles without
        /// complaint.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744018)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAMatte UnionMatte([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAMatte m1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAMatte m2_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744019)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAMatte IntersectMatte([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAMatte m1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAMatte m2_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744020)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAMatte DifferenceMatte([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAMatte m1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAMatte m2_1);
        
        /// <summary>
        /// FillMatte builds a DAMatte from a DAPath2, so any of the path members below, such as
        /// Rect, Oval or Polyline, can supply its argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744021)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAMatte FillMatte([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 p_0);
        
        /// <summary>
        /// TextMatte takes a DAString and an IDAFontStyle. The font style comes from Font or
        /// FontAnim further down.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744022)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAMatte TextMatte([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAString str_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAFontStyle fs_1);
        
        /// <summary>
        /// ImageMontage takes an IDAImage and a double depth. ImageMontageAnim takes the depth as a
        /// DANumber instead.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744024)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAMontage ImageMontage([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAImage im_0, [In] System.Double depth_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744025)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAMontage ImageMontageAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAImage im_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber depth_1);
        
        /// <summary>
        /// Joins exactly two montages. UnionMontageArrayEx and UnionMontageArray at the end of the
        /// interface take any number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744026)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAMontage UnionMontage([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAMontage m1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAMontage m2_1);
        
        /// <summary>
        /// Joins two DAPath2 values in the order p1_0, p2_1. Both share a type, so reversing them
        /// compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744027)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 Concat([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 p1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPath2 p2_1);
        
        /// <summary>
        /// Count-plus-reference form for concatenating many paths. paths_0size is the only length
        /// information sent with the single slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744028)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 ConcatArrayEx([In] int paths_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAPath2 paths_0);
        
        /// <summary>
        /// VARIANT form of path concatenation, with the bounds carried by the SAFEARRAY.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744029)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 ConcatArray([In] [MarshalAs(UnmanagedType.Struct)] object paths_0);
        
        /// <summary>
        /// Line takes two DAPoint2 values, while Ray takes one. Both return DAPath2, so either can
        /// go into Concat, FillMatte or FollowPath.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744030)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 Line([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 p1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 p2_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744031)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 Ray([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 pt_0);
        
        /// <summary>
        /// StringPathAnim takes a DAString, while StringPath below takes a managed string
        /// marshalled as a BSTR. Both also take an IDAFontStyle.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744032)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 StringPathAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAString str_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAFontStyle fs_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744033)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 StringPath([In] [MarshalAs(UnmanagedType.BStr)] string str_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAFontStyle fs_1);
        
        /// <summary>
        /// Count-plus-reference form for a polyline. points_0size is the only length sent with the
        /// single DAPoint2 slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744034)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 PolylineEx([In] int points_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAPoint2 points_0);
        
        /// <summary>
        /// VARIANT form of the polyline, with the points' bounds carried by the SAFEARRAY.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744035)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 Polyline([In] [MarshalAs(UnmanagedType.Struct)] object points_0);
        
        /// <summary>
        /// Takes two independent count-plus-reference pairs, DAPoint2 points and DANumber codes.
        /// Nothing at compile time ties the two counts together.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744036)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 PolydrawPathEx([In] int points_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAPoint2 points_0, [In] int codes_1size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber codes_1);
        
        /// <summary>
        /// VARIANT form of PolydrawPathEx. Points and codes each travel as their own VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744037)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 PolydrawPath([In] [MarshalAs(UnmanagedType.Struct)] object points_0, [In] [MarshalAs(UnmanagedType.Struct)] object codes_1);
        
        /// <summary>
        /// ArcRadians, ArcDegrees, PieRadians and PieDegrees all take four doubles in the order
        /// startAngle, endAngle, arcWidth, arcHeight. Only the member name separates the radian and
        /// degree forms, so using the wrong one compiles. Only the radian forms have Anim variants
        /// here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744038)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 ArcRadians([In] System.Double startAngle_0, [In] System.Double endAngle_1, [In] System.Double arcWidth_2, [In] System.Double arcHeight_3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744039)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 ArcRadiansAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber startAngle_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber endAngle_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber arcWidth_2, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber arcHeight_3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744040)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 ArcDegrees([In] System.Double startAngle_0, [In] System.Double endAngle_1, [In] System.Double arcWidth_2, [In] System.Double arcHeight_3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744041)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 PieRadians([In] System.Double startAngle_0, [In] System.Double endAngle_1, [In] System.Double arcWidth_2, [In] System.Double arcHeight_3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744042)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 PieRadiansAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber startAngle_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber endAngle_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber arcWidth_2, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber arcHeight_3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744043)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 PieDegrees([In] System.Double startAngle_0, [In] System.Double endAngle_1, [In] System.Double arcWidth_2, [In] System.Double arcHeight_3);
        
        /// <summary>
        /// Oval and Rect take width then height as doubles. OvalAnim and RectAnim take the same two
        /// as DANumber, and swapping width and height compiles in either form.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744044)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 Oval([In] System.Double width_0, [In] System.Double height_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744045)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 OvalAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber width_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber height_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744046)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 Rect([In] System.Double width_0, [In] System.Double height_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744047)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 RectAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber width_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber height_1);
        
        /// <summary>
        /// RoundRect adds cornerArcWidth and cornerArcHeight after width and height. That makes
        /// four doubles in a row whose order is unchecked, and RoundRectAnim repeats this with
        /// DANumber.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744048)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 RoundRect([In] System.Double width_0, [In] System.Double height_1, [In] System.Double cornerArcWidth_2, [In] System.Double cornerArcHeight_3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744049)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 RoundRectAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber width_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber height_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber cornerArcWidth_2, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber cornerArcHeight_3);
        
        /// <summary>
        /// Carries two independent count-plus-reference pairs, DAPoint2 points then DANumber knots.
        /// Unlike the B-spline members above, it takes no degree or weights argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744050)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 CubicBSplinePathEx([In] int points_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAPoint2 points_0, [In] int knots_1size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber knots_1);
        
        /// <summary>
        /// VARIANT form of CubicBSplinePathEx, with points and knots as two separate VARIANTs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744051)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 CubicBSplinePath([In] [MarshalAs(UnmanagedType.Struct)] object points_0, [In] [MarshalAs(UnmanagedType.Struct)] object knots_1);
        
        /// <summary>
        /// Takes a DAString and an IDAFontStyle, the same argument types as StringPathAnim, with
        /// the parameter names given as they stand.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744052)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPath2 TextPath([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAString obsolete1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAFontStyle obsolete2_1);
        
        /// <summary>
        /// Count-plus-reference form for mixing many sounds. snds_0size is the only length sent
        /// with the single DASound slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744054)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound MixArrayEx([In] int snds_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DASound snds_0);
        
        /// <summary>
        /// VARIANT form of the sound mix. It replaces chains of two-argument Mix calls with one
        /// call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744055)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound MixArray([In] [MarshalAs(UnmanagedType.Struct)] object snds_0);
        
        /// <summary>
        /// FontAnim takes a DAString, a DANumber size and an IDAColor. Font below takes a managed
        /// string and a double size with the same color type. Each returns the IDAFontStyle that
        /// the text members need.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744058)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAFontStyle FontAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAString str_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber size_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor col_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744059)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAFontStyle Font([In] [MarshalAs(UnmanagedType.BStr)] string str_0, [In] System.Double size_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor col_2);
        
        /// <summary>
        /// StringImageAnim takes a DAString and StringImage takes a managed string. Both need an
        /// IDAFontStyle and return IDAImage.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744060)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage StringImageAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAString str_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAFontStyle fs_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744061)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage StringImage([In] [MarshalAs(UnmanagedType.BStr)] string str_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAFontStyle fs_1);
        
        /// <summary>
        /// TextImageAnim and TextImage repeat the argument shapes of StringImageAnim and
        /// StringImage, with the parameter names given as they stand.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744062)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage TextImageAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAString obsoleted1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAFontStyle obsoleted2_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744063)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAImage TextImage([In] [MarshalAs(UnmanagedType.BStr)] string obsoleted1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAFontStyle obsoleted2_1);
        
        /// <summary>
        /// Vector2Anim and Point2Anim take x and y as DANumber, while Vector2 and Point2 take
        /// doubles. The vector and point members differ only in the type they return.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744068)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 Vector2Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber x_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber y_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744069)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 Vector2([In] System.Double x_0, [In] System.Double y_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744070)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint2 Point2Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber x_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber y_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744071)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint2 Point2([In] System.Double x_0, [In] System.Double y_1);
        
        /// <summary>
        /// The polar members take theta first and radius second. Vector2Polar and
        /// Vector2PolarDegrees have identical double signatures, so the angle unit depends only on
        /// which name is called.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744072)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 Vector2PolarAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber theta_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber radius_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744073)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 Vector2Polar([In] System.Double theta_0, [In] System.Double radius_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744074)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 Vector2PolarDegrees([In] System.Double theta_0, [In] System.Double radius_1);
        
        /// <summary>
        /// Point2PolarAnim and Point2Polar mirror the vector polar members but return DAPoint2. No
        /// degree-named point form exists in this block.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744075)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint2 Point2PolarAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber theta_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber radius_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744076)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint2 Point2Polar([In] System.Double theta_0, [In] System.Double radius_1);
        
        /// <summary>
        /// DotVector2 returns a DANumber, not a vector. Its result can feed directly into the
        /// numeric members such as Sqrt or the comparisons.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744077)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber DotVector2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 v_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 u_1);
        
        /// <summary>
        /// NegVector2, SubVector2 and AddVector2 keep the DAVector2 type. SubVector2's two
        /// arguments share a type, so their order is unchecked.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744078)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 NegVector2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 v_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744079)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 SubVector2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 v1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 v2_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 AddVector2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 v1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 v2_1);
        
        /// <summary>
        /// AddPoint2Vector and SubPoint2Vector take a point then a vector and return a point. The
        /// argument types differ, so the compiler does catch a reversed order here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744081)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint2 AddPoint2Vector([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 p_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 v_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744082)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint2 SubPoint2Vector([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 p_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 v_1);
        
        /// <summary>
        /// SubPoint2 takes two points but returns a DAVector2. This is the route from two positions
        /// to the displacement between them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector2 SubPoint2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 p1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 p2_1);
        
        /// <summary>
        /// DistancePoint2 and DistanceSquaredPoint2 both return DANumber with the same signature.
        /// For points 3 apart along x and 4 along y, the plain form gives 5 and the squared form
        /// gives 25.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber DistancePoint2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 p_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 q_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber DistanceSquaredPoint2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 p_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 q_1);
        
        /// <summary>
        /// Three-dimensional counterparts of Vector2Anim and Vector2, taking x, y and z in that
        /// order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744091)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 Vector3Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber x_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber y_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber z_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744092)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 Vector3([In] System.Double x_0, [In] System.Double y_1, [In] System.Double z_2);
        
        /// <summary>
        /// Point3Anim and Point3 mirror the vector members above and return DAPoint3.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744093)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint3 Point3Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber x_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber y_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber z_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744094)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint3 Point3([In] System.Double x_0, [In] System.Double y_1, [In] System.Double z_2);
        
        /// <summary>
        /// Vector3SphericalAnim and Vector3Spherical take xyAngle, yzAngle, radius in that order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744095)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 Vector3SphericalAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber xyAngle_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber yzAngle_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber radius_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744096)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 Vector3Spherical([In] System.Double xyAngle_0, [In] System.Double yzAngle_1, [In] System.Double radius_2);
        
        /// <summary>
        /// The point forms take zxAngle, xyAngle, radius, a different order and a different first
        /// angle from the vector spherical members. A call converted from a vector form to a point
        /// form has to be rewritten, not just renamed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744097)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint3 Point3SphericalAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber zxAngle_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber xyAngle_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber radius_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744098)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint3 Point3Spherical([In] System.Double zxAngle_0, [In] System.Double xyAngle_1, [In] System.Double radius_2);
        
        /// <summary>
        /// DotVector3 returns a DANumber, while CrossVector3 returns a DAVector3. Both take v_0
        /// then u_1, and swapping them compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744099)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber DotVector3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 u_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744100)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 CrossVector3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 u_1);
        
        /// <summary>
        /// NegVector3, SubVector3 and AddVector3 mirror their two-dimensional counterparts with
        /// DAVector3 in and out.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744101)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 NegVector3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744102)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 SubVector3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v2_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744103)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 AddVector3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v2_1);
        
        /// <summary>
        /// AddPoint3Vector and SubPoint3Vector take a point then a vector and return a point.
        /// Mismatched argument order is caught by the compiler.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744104)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint3 AddPoint3Vector([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 p_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744105)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAPoint3 SubPoint3Vector([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 p_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 v_1);
        
        /// <summary>
        /// SubPoint3 turns two points into a DAVector3. The distance members below turn the same
        /// pair into a DANumber.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744106)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAVector3 SubPoint3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 p1_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 p2_1);
        
        /// <summary>
        /// For points 1, 2 and 2 apart along x, y and z, DistancePoint3 gives 3 and
        /// DistanceSquaredPoint3 gives 9. Their signatures are identical.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744107)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber DistancePoint3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 p_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 q_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744108)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber DistanceSquaredPoint3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 p_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 q_1);
        
        /// <summary>
        /// The Translate3 group offers five entry points to a DATransform3. The Anim form takes
        /// DANumber offsets. The plain and Rate forms take the same three doubles, so only the name
        /// separates them. The Vector and Point forms take a single DAVector3 or DAPoint3.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744110)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Translate3Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber tx_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber ty_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber tz_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744111)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Translate3([In] double tx_0, [In] double ty_1, [In] double tz_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744112)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Translate3Rate([In] double tx_0, [In] double ty_1, [In] double tz_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744113)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Translate3Vector([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 delta_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744114)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Translate3Point([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 new_origin_0);
        
        /// <summary>
        /// The Scale3 group follows the same pattern as Translate3. Scale3 and Scale3Rate have
        /// identical double signatures, and Scale3Vector takes the three factors packed in one
        /// DAVector3.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744115)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Scale3Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber x_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber y_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber z_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744116)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Scale3([In] double x_0, [In] double y_1, [In] double z_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744117)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Scale3Rate([In] double x_0, [In] double y_1, [In] double z_2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744118)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Scale3Vector([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 scale_vec_0);
        
        /// <summary>
        /// The uniform scale members take a single factor, as a DANumber in Scale3UniformAnim and
        /// as a double in Scale3Uniform and Scale3UniformRate.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744119)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Scale3UniformAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber uniform_scale_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744120)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Scale3Uniform([In] double uniform_scale_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744121)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Scale3UniformRate([In] double uniform_scale_0);
        
        /// <summary>
        /// In every Rotate3 form the axis is a DAVector3 and only the angle's type changes.
        /// Rotate3, Rotate3Rate, Rotate3Degrees and Rotate3RateDegrees all take the same vector and
        /// double, so the name alone selects the behavior.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744122)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Rotate3Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 axis_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber angle_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744123)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Rotate3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 axis_0, [In] double angle_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744124)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Rotate3Rate([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 axis_0, [In] double angle_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744125)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Rotate3Degrees([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 axis_0, [In] double angle_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744126)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Rotate3RateDegrees([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 axis_0, [In] double angle_1);
        
        /// <summary>
        /// Each shear axis comes as an Anim form with two DANumber arguments and plain and Rate
        /// forms with two doubles. The parameter letters run a and b for X, c and d for Y, and e
        /// and f for Z.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744127)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 XShear3Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744128)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 XShear3([In] double a_0, [In] double b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744129)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 XShear3Rate([In] double a_0, [In] double b_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744130)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 YShear3Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber c_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber d_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744131)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 YShear3([In] double c_0, [In] double d_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744132)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 YShear3Rate([In] double c_0, [In] double d_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744133)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 ZShear3Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber e_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber f_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744134)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 ZShear3([In] double e_0, [In] double f_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744135)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 ZShear3Rate([In] double e_0, [In] double f_1);
        
        /// <summary>
        /// Count-plus-reference form for a matrix-built transform. m_0size is the only length
        /// information sent with the single DANumber slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744136)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Transform4x4AnimEx([In] int m_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber m_0);
        
        /// <summary>
        /// VARIANT form of Transform4x4AnimEx. The matrix entries travel as one SAFEARRAY-backed
        /// VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744137)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Transform4x4Anim([In] [MarshalAs(UnmanagedType.Struct)] object m_0);
        
        /// <summary>
        /// Takes two DATransform3 values in the order a_0, b_1. They share a type, so swapping them
        /// compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744138)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Compose3([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DATransform3 a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DATransform3 b_1);
        
        /// <summary>
        /// Count-plus-reference form for composing many 3D transforms. xfs_0size is the only length
        /// information passed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744139)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Compose3ArrayEx([In] int xfs_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DATransform3 xfs_0);
        
        /// <summary>
        /// VARIANT form of 3D transform composition, with the element order kept in the SAFEARRAY.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744140)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 Compose3Array([In] [MarshalAs(UnmanagedType.Struct)] object xfs_0);
        
        /// <summary>
        /// Takes to_0 and from_1, both DAPoint3, then an up_2 vector. The two points share a type,
        /// so reversing them compiles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744141)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform3 LookAtFrom([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 to_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint3 from_1, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector3 up_2);
        
        /// <summary>
        /// The Translate2 group repeats the Translate3 pattern with two components and DATransform2
        /// results. Translate2 and Translate2Rate have identical double signatures.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744143)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Translate2Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber tx_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber ty_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744144)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Translate2([In] double tx_0, [In] double ty_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744145)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Translate2Rate([In] double tx_0, [In] double ty_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744146)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Translate2Vector([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 delta_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744147)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Translate2Point([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 pos_0);
        
        /// <summary>
        /// The Scale2 group repeats the Scale3 pattern. Scale2 and Scale2Rate share one double
        /// signature.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744148)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Scale2Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber x_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber y_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744149)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Scale2([In] double x_0, [In] double y_1);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744150)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Scale2Rate([In] double x_0, [In] double y_1);
        
        /// <summary>
        /// Scale2Vector2 and Scale2Vector below take the same single DAVector2 and return
        /// DATransform2. Only the name and DispId separate them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744151)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Scale2Vector2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 obsoleteMethod_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744152)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Scale2Vector([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAVector2 scale_vec_0);
        
        /// <summary>
        /// Two-dimensional uniform scale, taking one DANumber in the Anim form and one double in
        /// the plain and Rate forms.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744153)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Scale2UniformAnim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber uniform_scale_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744154)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Scale2Uniform([In] double uniform_scale_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744155)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Scale2UniformRate([In] double uniform_scale_0);
        
        /// <summary>
        /// Rotate2Anim takes a DANumber angle. Rotate2, Rotate2Rate, Rotate2Degrees and
        /// Rotate2RateDegrees all take a single double, so the unit and mode depend only on the
        /// name called.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744156)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Rotate2Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber angle_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744157)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Rotate2([In] double angle_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744158)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Rotate2Rate([In] double angle_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744159)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Rotate2Degrees([In] double angle_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744160)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Rotate2RateDegrees([In] double angle_0);
        
        /// <summary>
        /// Each two-dimensional shear takes a single value, as a DANumber in the Anim form and as a
        /// double in the plain and Rate forms, unlike the two-value 3D shears.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744161)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 XShear2Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber arg_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744162)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 XShear2([In] double arg_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744163)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 XShear2Rate([In] double arg_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744164)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 YShear2Anim([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber arg_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744165)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 YShear2([In] double arg_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610744166)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 YShear2Rate([In] double arg_0);
        
        /// <summary>
        /// Count-plus-reference form for a matrix-built 2D transform. m_0size is the only length
        /// information sent with the single DANumber slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744167)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Transform3x2AnimEx([In] int m_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DANumber m_0);
        
        /// <summary>
        /// VARIANT form of Transform3x2AnimEx, with the entries carried by one SAFEARRAY-backed
        /// VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744168)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Transform3x2Anim([In] [MarshalAs(UnmanagedType.Struct)] object m_0);
        
        /// <summary>
        /// Takes two DATransform2 values in the order a_0, b_1. Swapping them compiles without
        /// complaint.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744169)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Compose2([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DATransform2 a_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DATransform2 b_1);
        
        /// <summary>
        /// Count-plus-reference form for composing many 2D transforms. xfs_0size is the only length
        /// information passed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744170)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Compose2ArrayEx([In] int xfs_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DATransform2 xfs_0);
        
        /// <summary>
        /// VARIANT form of 2D transform composition.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744171)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATransform2 Compose2Array([In] [MarshalAs(UnmanagedType.Struct)] object xfs_0);
        
        /// <summary>
        /// Same single-VARIANT shape as DATuple, under a different name and DispId, with the
        /// parameter name given as it stands.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744172)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DATuple Tuple([In] [MarshalAs(UnmanagedType.Struct)] object obsolete1);
        
        /// <summary>
        /// Same single-VARIANT shape as DAArray, under a different name and DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744173)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAArray Array([In] [MarshalAs(UnmanagedType.Struct)] object obsolete1);
        
        /// <summary>
        /// Takes any object as a bare IUnknown pointer and returns IDAGeometry.
        /// ImportDirect3DRMVisualWrapped below adds wrapping parameters to this same input.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAGeometry ImportDirect3DRMVisual([In] [MarshalAs(UnmanagedType.IUnknown)] object visual);
        
        /// <summary>
        /// Takes an IUnknown transform object, a count, one by-reference DABehavior slot and a
        /// DANumber evaluator. numInputs is the only length sent with the single slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDADXTransformResult ApplyDXTransformEx([In] [MarshalAs(UnmanagedType.IUnknown)] object theXf, [In] int numInputs, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DABehavior inputs, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber evaluator);
        
        /// <summary>
        /// All three arguments are VARIANTs, including the evaluator, which the Ex form types as
        /// DANumber. Nothing about the transform, the inputs or the evaluator is checked at compile
        /// time here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDADXTransformResult ApplyDXTransform([In] [MarshalAs(UnmanagedType.Struct)] object varXf, [In] [MarshalAs(UnmanagedType.Struct)] object inputs, [In] [MarshalAs(UnmanagedType.Struct)] object evaluator);
        
        /// <summary>
        /// ModifiableNumber takes a double starting value, and ModifiableString below takes a
        /// managed string marshalled as a BSTR. Both return ordinary DANumber or DAString
        /// interfaces.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DANumber ModifiableNumber([In] System.Double initVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAString ModifiableString([In] [MarshalAs(UnmanagedType.BStr)] string initVal);
        
        /// <summary>
        /// Same count-plus-reference shape as DAArrayEx, plus a trailing uint dwFlags. Being
        /// unsigned, the flags argument cannot be negative, and an int variable needs a cast to
        /// pass.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAArray DAArrayEx2([In] int s, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DABehavior pBvrs, [In] uint dwFlags);
        
        /// <summary>
        /// VARIANT form of DAArrayEx2, with the same trailing uint dwFlags as the Ex form.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAArray DAArray2([In] [MarshalAs(UnmanagedType.Struct)] object bvrs, [In] uint dwFlags);
        
        /// <summary>
        /// After the URL come an int wrapType, thirteen consecutive doubles and a uint Flags. The
        /// doubles are the origin as x, y, z, then a z axis, then a y axis, each as x, y, z, then
        /// texOriginX, texOriginY, texScaleX and texScaleY. The z axis comes before the y axis.
        /// Because thirteen arguments in a row share one type, a transposed pair compiles silently.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAGeometry ImportGeometryWrapped([In] [MarshalAs(UnmanagedType.BStr)] string url, [In] int wrapType, [In] double originX, [In] double originY, [In] double originZ, [In] double zAxisX, [In] double zAxisY, [In] double zAxisZ, [In] double yAxisX, [In] double yAxisY, [In] double yAxisZ, [In] double texOriginX, [In] double texOriginY, [In] double texScaleX, [In] double texScaleY, [In] uint Flags);
        
        /// <summary>
        /// Identical to ImportGeometryWrapped through Flags, then adds an IDAGeometry as a
        /// seventeenth argument and returns a DAImportationResult instead of geometry.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAImportationResult ImportGeometryWrappedAsync([In] [MarshalAs(UnmanagedType.BStr)] string url, [In] int wrapType, [In] double originX, [In] double originY, [In] double originZ, [In] double zAxisX, [In] double zAxisY, [In] double zAxisZ, [In] double yAxisX, [In] double yAxisY, [In] double yAxisZ, [In] double texOriginX, [In] double texOriginY, [In] double texScaleX, [In] double texScaleY, [In] uint Flags, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAGeometry pGeoStandIn);
        
        /// <summary>
        /// Same wrapping parameter list as ImportGeometryWrapped, in the same order with the z axis
        /// before the y axis, but the source is an IUnknown object instead of a URL string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.IDAGeometry ImportDirect3DRMVisualWrapped([In] [MarshalAs(UnmanagedType.IUnknown)] object visual, [In] int wrapType, [In] double originX, [In] double originY, [In] double originZ, [In] double zAxisX, [In] double zAxisY, [In] double zAxisZ, [In] double yAxisX, [In] double yAxisY, [In] double yAxisZ, [In] double texOriginX, [In] double texOriginY, [In] double texScaleX, [In] double texScaleY, [In] uint Flags);
        
        /// <summary>
        /// Same first two arguments as UntilNotify, but the third is a managed string marshalled as
        /// a BSTR instead of an IDAUntilNotifier interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809354)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior UntilNotifyScript([In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior b0_0, [In] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent event_1, [In] [MarshalAs(UnmanagedType.BStr)] string scriptlet_2);
        
        /// <summary>
        /// Count-plus-reference form for joining many montages. mtgs_0size is the only length
        /// information sent with the single DAMontage slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809356)]
        [TypeLibFunc(((short)(1)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAMontage UnionMontageArrayEx([In] int mtgs_0size, [In] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAMontage mtgs_0);
        
        /// <summary>
        /// VARIANT form of montage union, with the bounds carried by the SAFEARRAY. It is the last
        /// member, so its vtable slot comes after every other declaration here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809357)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DAMontage UnionMontageArray([In] [MarshalAs(UnmanagedType.Struct)] object mtgs_0);
    }
}

/*
 * Declares managed views of two COM interfaces so that .NET code can call a native animation
 * object model directly. One is a drawing surface that takes style settings and shape, text and
 * image calls. The other is an end-style interface whose members take or return behavior objects.
 * Neither interface has managed code: the runtime routes each call through a runtime-callable
 * wrapper to the native object, and the marshalling attributes decide how arguments cross that
 * boundary. The runtime builds each vtable slot from declaration order, so member order is a fixed
 * contract. DispIds rise by one per member, which gives late-bound callers the same order.
 */
namespace DirectAnimation {
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// ComImport marks the type as having no managed implementation. Casting a COM object's wrapper
    /// to it makes the runtime call QueryInterface with the Guid below. If the object does not
    /// answer to that Guid, the cast throws InvalidCastException. Because the interface is dual, it
    /// can be called through vtable slots or through IDispatch using the DispIds.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.Guid("BC0BFD34-D21D-11D0-9385-00C04FB6BD36")]
    public interface IDADrawingSurface {
        
        /// <summary>
        /// Only a getter is declared, so the surface's image can be read here but not replaced. The
        /// returned interface pointer is wrapped in a runtime-callable wrapper, and a null pointer
        /// comes back as null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        IDAImage Image {
            [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// LineStyle, BorderStyle, FontStyle and ClipMatte declare only setters, so a value passed
        /// in cannot be read back through this interface. A caller that needs the current style
        /// must keep its own reference to it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        IDALineStyle LineStyle {
            [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
            [param: In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set ;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        IDALineStyle BorderStyle {
            [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
            [param: In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set ;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        IDAFontStyle FontStyle {
            [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
            [param: In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set ;
        }
        
        /// <summary>
        /// ClipMatte takes DAMatte rather than one of the IDA-prefixed interfaces used by its
        /// neighbours. It is still marshalled as an interface pointer, and a null argument goes
        /// across as a null pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        DAMatte ClipMatte {
            [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
            [param: In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set ;
        }
        
        /// <summary>
        /// On COM interop interfaces, bool marshals by default as VARIANT_BOOL: two bytes, with
        /// true sent as -1. That is why neither this setter nor HatchFillTransparent needs a
        /// MarshalAs attribute.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        bool MouseEventsEnabled {
            [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
            [param: In()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set ;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        bool HatchFillTransparent {
            [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
            [param: In()]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set ;
        }
        
        /// <summary>
        /// This is a second getter-only image property, in a separate slot from Image. Swapping the
        /// two declarations would make each name call the other's native method.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        IDAImage LocalContextImage {
            [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get ;
        }
        
        /// <summary>
        /// Methods start after the eight property accessors. Image's getter takes 1610743808 and
        /// each accessor adds one, so Reset, the ninth member, gets 1610743816. Inserting a
        /// property above would shift every slot and DispId below it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reset();
        
        /// <summary>
        /// Clear, like Reset, takes no arguments and returns nothing, so its only effect is on the
        /// native object. For these void calls, a failing HRESULT is turned into a managed
        /// exception rather than returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Clear();
        
        /// <summary>
        /// SaveGraphicsState and RestoreGraphicsState pass no token or handle between them. This
        /// binding therefore cannot check that the calls are paired.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveGraphicsState();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RestoreGraphicsState();
        
        /// <summary>
        /// Opacity takes a plain double, while OpacityAnim takes a DANumber interface. This follows
        /// the interface's convention of a double method beside an Anim method that takes a number
        /// object, as GradientRolloffPower does too.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Opacity([In()] double opac);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OpacityAnim([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber opac);
        
        /// <summary>
        /// Crop passes the two corners as four doubles, lower-left first and then upper-right,
        /// while CropPoints passes the same corners as two point interfaces. All four Crop
        /// arguments are double, so a call with swapped corners still compiles. Callers must follow
        /// the parameter names.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Crop([In()] double lowerLeftX, [In()] double lowerLeftY, [In()] double upperRightX, [In()] double upperRightY);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CropPoints([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPoint2 Min, [In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPoint2 Max);
        
        /// <summary>
        /// The transform is passed as an interface pointer. A null argument is sent on as a null
        /// pointer rather than being rejected in managed code.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Transform([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DATransform2 xform);
        
        /// <summary>
        /// Line and border settings come as two parallel families: LineColor, LineWidth,
        /// LineDashStyle, LineEndStyle and LineJoinStyle, and BorderColor, BorderWidth,
        /// BorderDashStyle, BorderEndStyle and BorderJoinStyle. Each is its own slot, so a line
        /// call never reaches a border method.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LineColor([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAColor clr);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LineWidth([In()] double w);
        
        /// <summary>
        /// ComAliasName records the type-library alias of the enum so tools can map the parameter
        /// back to it. At runtime the value crosses as the enum's underlying integer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LineDashStyle([In(), System.Runtime.InteropServices.ComAliasName("DirectAnimation.DA_DASH_STYLE")] DA_DASH_STYLE id);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LineEndStyle([In(), System.Runtime.InteropServices.ComAliasName("DirectAnimation.DA_END_STYLE")] DA_END_STYLE id);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LineJoinStyle([In(), System.Runtime.InteropServices.ComAliasName("DirectAnimation.DA_JOIN_STYLE")] DA_JOIN_STYLE id);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BorderColor([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAColor clr);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BorderWidth([In()] double w);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BorderDashStyle([In(), System.Runtime.InteropServices.ComAliasName("DirectAnimation.DA_DASH_STYLE")] DA_DASH_STYLE id);
        
        /// <summary>
        /// The parameter is named obsolete here, while its line counterpart calls it id.
        /// Marshalling depends only on the type and position, so the name has no effect on the
        /// call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BorderEndStyle([In(), System.Runtime.InteropServices.ComAliasName("DirectAnimation.DA_END_STYLE")] DA_END_STYLE obsolete);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BorderJoinStyle([In(), System.Runtime.InteropServices.ComAliasName("DirectAnimation.DA_JOIN_STYLE")] DA_JOIN_STYLE id);
        
        /// <summary>
        /// Six arguments go in one call. The face name is a BSTR that the marshaller allocates for
        /// the call and frees afterwards, and a null string goes across as a null BSTR. The point
        /// size is a 32-bit int, and the four style flags are VARIANT_BOOL values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Font([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FontFace, [In()] int sizeInPoints, [In()] bool Bold, [In()] bool Italic, [In()] bool Underline, [In()] bool Strikethrough);
        
        /// <summary>
        /// TextureFill and ImageFill take an image plus two doubles, with parameters named
        /// obsolete1 to obsolete3, while FillTexture and FillImage below take only the image. Both
        /// pairs are declared; removing either pair would shift every later slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743836)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TextureFill([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAImage obsolete1, [In()] double obsolete2, [In()] double obsolete3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ImageFill([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAImage obsolete1, [In()] double obsolete2, [In()] double obsolete3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FillTexture([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAImage img);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FillImage([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAImage img);
        
        /// <summary>
        /// FillStyle takes a raw int, unlike the dash, end and join settings, which use enums. The
        /// compiler therefore cannot restrict which values a caller passes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FillStyle([In()] int id);
        
        /// <summary>
        /// FillColor and SecondaryFillColor each take one color interface, in adjacent slots.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743841)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FillColor([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAColor foreground);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743842)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SecondaryFillColor([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAColor val);
        
        /// <summary>
        /// The points arrive as an object marshalled as a VARIANT (UnmanagedType.Struct). A managed
        /// array is converted to a SAFEARRAY inside the VARIANT, and other types follow the default
        /// rules for turning an object into a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743843)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GradientShape([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pts);
        
        /// <summary>
        /// GradientExtent takes start and finish as four doubles in x, y, x, y order.
        /// GradientExtentPoints takes two point interfaces, whose parameters are named startColor
        /// and stopColor.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743844)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GradientExtent([In()] double startx, [In()] double starty, [In()] double finishx, [In()] double finishy);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743845)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GradientExtentPoints([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPoint2 startColor, [In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPoint2 stopColor);
        
        /// <summary>
        /// The double and DANumber pair follows the same convention as Opacity and OpacityAnim.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GradientRolloffPower([In()] double power);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743847)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GradientRolloffPowerAnim([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber power);
        
        /// <summary>
        /// FixedFillScale, HorizontalFillScale, VerticalFillScale and AutoSizeFillScale take no
        /// arguments. The choice among them is made by which slot is called, not by a parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FixedFillScale();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743849)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void HorizontalFillScale();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743850)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void VerticalFillScale();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AutoSizeFillScale();
        
        /// <summary>
        /// PolylineEx passes a count and a point by reference as an interface pointer, so native
        /// code receives a pointer to an interface pointer, with the count as a separate int beside
        /// it. The In attribute on the ref parameter means the marshaller copies the value in but
        /// not back out.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PolylineEx([In()] int numPts, [In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DAPoint2 pts);
        
        /// <summary>
        /// Polyline takes its points as a VARIANT, with the same conversion rules as GradientShape,
        /// instead of the pointer-and-count form of PolylineEx.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743853)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Polyline([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object v);
        
        /// <summary>
        /// PolygonEx and Polygon mirror PolylineEx and Polyline, with the same marshalling, in
        /// adjacent slots.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743854)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PolygonEx([In()] int numPts, [In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DAPoint2 pts);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743855)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Polygon([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object v);
        
        /// <summary>
        /// LinePoints takes two point interfaces, where Line below takes four doubles in startx,
        /// starty, endX, endY order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743856)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LinePoints([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPoint2 p1, [In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPoint2 p2);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743857)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Line([In()] double startx, [In()] double starty, [In()] double endX, [In()] double endY);
        
        /// <summary>
        /// ArcRadians and ArcDegrees take the same six doubles in the same order. The compiler
        /// cannot tell a call meant for one from a call meant for the other, so choosing the right
        /// method is the caller's job.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ArcRadians([In()] double xPos, [In()] double yPos, [In()] double startAngle, [In()] double endAngle, [In()] double arcWidth, [In()] double arcHeight);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ArcDegrees([In()] double xPos, [In()] double yPos, [In()] double startAngle, [In()] double endAngle, [In()] double arcWidth, [In()] double arcHeight);
        
        /// <summary>
        /// Oval and Rect share the xPos, yPos, w, h layout, and RoundRect adds arcWidth and
        /// arcHeight at the end.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Oval([In()] double xPos, [In()] double yPos, [In()] double w, [In()] double h);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743861)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rect([In()] double xPos, [In()] double yPos, [In()] double w, [In()] double h);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743862)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RoundRect([In()] double xPos, [In()] double yPos, [In()] double w, [In()] double h, [In()] double arcWidth, [In()] double arcHeight);
        
        /// <summary>
        /// PieRadians and PieDegrees take the same six doubles as the Arc pair, in the same order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743863)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PieRadians([In()] double xPos, [In()] double yPos, [In()] double startAngle, [In()] double endAngle, [In()] double arcWidth, [In()] double arcHeight);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743864)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PieDegrees([In()] double xPos, [In()] double yPos, [In()] double startAngle, [In()] double endAngle, [In()] double arcWidth, [In()] double arcHeight);
        
        /// <summary>
        /// Text passes the string as a BSTR plus two double coordinates. TextPoint passes the same
        /// string with a point interface instead of the coordinates.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743865)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Text([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string str, [In()] double xPos, [In()] double yPos);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743866)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TextPoint([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string str, [In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPoint2 point);
        
        /// <summary>
        /// FillPath and DrawPath take the same path interface and differ only in slot. Swapping
        /// them in the declaration would silently exchange which native method each name invokes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743867)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FillPath([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPath2 path);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743868)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawPath([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPath2 path);
        
        /// <summary>
        /// OverlayImage holds the last slot of the drawing surface. New members can only be added
        /// after it without moving any existing slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OverlayImage([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAImage img);
    }
    
    /// <summary>
    /// .NET builds a ComImport interface's vtable only from that interface's own declarations. For
    /// that reason the members below are written out in full rather than taken from the IDABehavior
    /// base. Their order decides each slot after the IDispatch methods.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    [System.Runtime.InteropServices.Guid("C46C1BEB-3C52-11D0-9200-848C1D000000")]
    public interface IDAEndStyle : DirectAnimation.IDABehavior {
        
        /// <summary>
        /// The returned BSTR is copied into a managed string and then freed by the marshaller. A
        /// null BSTR becomes null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetClassName();
        
        /// <summary>
        /// Init takes another behavior as an interface pointer and returns nothing, unlike most
        /// members below, which return a DABehavior.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Init([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DABehavior toBvr);
        
        /// <summary>
        /// Importance, RunOnce, SubstituteTime, Hook, Duration, DurationAnim, Repeat and
        /// RepeatForever each return a DABehavior interface that is wrapped for managed use. A null
        /// pointer comes back as null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DirectAnimation.DABehavior Importance([In()] double relativeImportance);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DirectAnimation.DABehavior RunOnce();
        
        /// <summary>
        /// SubstituteTime takes a DANumber, whose parameter is named xform, and returns a behavior.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DirectAnimation.DABehavior SubstituteTime([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber xform);
        
        /// <summary>
        /// The parameter shares the method's name, which C# allows. SwitchTo, SwitchToNumber and
        /// SwitchToString take a behavior, a double and a BSTR respectively, and all return
        /// nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SwitchTo([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DABehavior SwitchTo);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SwitchToNumber([In()] double numToSwitchTo);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SwitchToString([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strToSwitchTo);
        
        /// <summary>
        /// Passing a managed object as the notifier creates a COM-callable wrapper for it. The
        /// native side's reference keeps that wrapper alive for as long as native code holds it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DirectAnimation.DABehavior Hook([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.IDABvrHook notifier);
        
        /// <summary>
        /// Duration and DurationAnim follow the double-versus-DANumber convention, and here the
        /// parameter name repeats the method name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DirectAnimation.DABehavior Duration([In()] double Duration);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DirectAnimation.DABehavior DurationAnim([In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber Duration);
        
        /// <summary>
        /// Repeat takes a 32-bit int count. RepeatForever is a separate slot with no argument, not
        /// a special count value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DirectAnimation.DABehavior Repeat([In()] int count);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DirectAnimation.DABehavior RepeatForever();
        
        /// <summary>
        /// Both bBlock and the result use default VARIANT_BOOL marshalling. The bool result comes
        /// from the native return value once the HRESULT has been checked, so a failing call throws
        /// instead of returning false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsReady([In()] bool bBlock);
    }
}

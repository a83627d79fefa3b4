/*
 * Declares a managed view of a COM geometry object, so .NET code can call it through a runtime
 * callable wrapper. The runtime routes every call to the COM object: arguments cross as COM types,
 * a failed HRESULT is raised as an exception, and each interface-typed result comes back wrapped
 * as another managed interface. Most calls return a DABehavior or IDAGeometry, so work is done by
 * feeding one result into the next call or cast. The COM method each call reaches is chosen by
 * where the member sits in the declaration list, so the list order, including the placeholder
 * before Render, has to stay as it is.
 */
namespace DirectAnimation {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// No managed class implements this interface. Casting a COM wrapper to it makes the runtime
    /// call QueryInterface with the GUID below, and the cast throws InvalidCastException if the
    /// object does not answer to that IID.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("EB5093C7-56F9-11D2-88CE-00C04FA35859")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IDA3Geometry : IDA2Geometry {
        
        /// <summary>
        /// Worked slot: three IUnknown slots plus four IDispatch slots puts this first member at
        /// index 7. The returned BSTR is copied into a managed string and released by the
        /// marshaller, so the caller never frees it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020000)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string GetClassName();
        
        /// <summary>
        /// No value comes back, but the HRESULT is still checked, so a failure shows up as an
        /// exception, not as a silent no-op. A null argument crosses as a null interface pointer,
        /// and the COM side decides what that means.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020001)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Init([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DABehavior toBvr);
        
        /// <summary>
        /// The double is passed by value with no range check on the managed side. The DABehavior
        /// that comes back is a separate wrapper; to reach geometry members on it the caller must
        /// cast it, which triggers another QueryInterface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020002)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DABehavior Importance([System.Runtime.InteropServices.InAttribute()] double relativeImportance);
        
        /// <summary>
        /// Takes no arguments and only hands back a DABehavior wrapper; like every call here, an
        /// error HRESULT throws instead of returning null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020003)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DABehavior RunOnce();
        
        /// <summary>
        /// The argument is a DANumber interface, not a plain double, so the caller must already
        /// hold a number object built elsewhere.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020004)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DABehavior SubstituteTime([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber xform);
        
        /// <summary>
        /// The parameter shares the method's name, which C# allows; calls through the vtable pass
        /// arguments by position, so renaming it would not change what the COM side receives.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020005)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SwitchTo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DABehavior SwitchTo);
        
        /// <summary>
        /// This member and the two beside it differ only in argument type: interface, double and
        /// string. They need separate names because COM methods cannot be overloaded, and each one
        /// has its own slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020006)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SwitchToNumber([System.Runtime.InteropServices.InAttribute()] double numToSwitchTo);
        
        /// <summary>
        /// The string crosses as a BSTR allocated for the call; a null string becomes a null BSTR,
        /// and what that does is decided on the COM side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020007)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SwitchToString([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string strToSwitchTo);
        
        /// <summary>
        /// If the caller passes a managed object rather than a COM wrapper, the runtime hands the
        /// COM side a COM callable wrapper for it, so that object stays reachable for as long as
        /// COM holds a reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020008)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DABehavior Hook([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDABvrHook notifier);
        
        /// <summary>
        /// Pairs with DurationAnim below: the two calls differ only in taking a plain double or a
        /// DANumber object, and each has its own slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020009)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DABehavior Duration([System.Runtime.InteropServices.InAttribute()] double Duration);
        
        /// <summary>
        /// Same as Duration but with a DANumber argument; passing a number object lets the value
        /// come from another behavior, not from a literal.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6002000a)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DABehavior DurationAnim([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber Duration);
        
        /// <summary>
        /// The count crosses as a 32-bit signed int; nothing on the managed side rejects zero or
        /// negative values, so any such rule lives in the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6002000b)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DABehavior Repeat([System.Runtime.InteropServices.InAttribute()] int count);
        
        /// <summary>
        /// Takes no count at all, unlike Repeat above, and returns a DABehavior wrapper like the
        /// other behavior calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6002000c)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DABehavior RepeatForever();
        
        /// <summary>
        /// Both the argument and the result are marshaled as VARIANT_BOOL by default for COM
        /// interop. The result is the COM method's retval, so a failed HRESULT throws rather than
        /// returning false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6002000d)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsReady([System.Runtime.InteropServices.InAttribute()] bool bBlock);
        
        /// <summary>
        /// Takes a DAMicrophone interface and returns a DASound wrapper, a different result type
        /// from the behavior and geometry calls around it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030000)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DASound RenderSound([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DAMicrophone mic);
        
        /// <summary>
        /// Pickable and PickableOccluded have identical signatures, with no arguments and a
        /// DAPickableResult back, so only their slots tell them apart.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030001)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DAPickableResult Pickable();
        
        [System.Runtime.InteropServices.DispIdAttribute(0x60030002)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DAPickableResult PickableOccluded();
        
        /// <summary>
        /// Returns IDAGeometry rather than DABehavior, so from here on the results can be chained
        /// into further geometry calls without a cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030003)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry Undetectable();
        
        /// <summary>
        /// EmissiveColor, DiffuseColor and SpecularColor share one signature, an IDAColor in and an
        /// IDAGeometry out. Swapping their order in this list would silently swap which COM method
        /// each name reaches.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030004)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry EmissiveColor([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAColor col);
        
        /// <summary>
        /// Same signature as EmissiveColor above; only its slot, one higher, sets which COM method
        /// runs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030005)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry DiffuseColor([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAColor col);
        
        /// <summary>
        /// Last of the three color calls with a matching signature; the slot after it belongs to
        /// SpecularExponent.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030006)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry SpecularColor([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAColor col);
        
        /// <summary>
        /// Pairs with SpecularExponentAnim: the double form takes a literal, and the Anim form
        /// takes a DANumber object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030007)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry SpecularExponent([System.Runtime.InteropServices.InAttribute()] double power);
        
        /// <summary>
        /// DANumber version of SpecularExponent; a null argument crosses as a null interface
        /// pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030008)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry SpecularExponentAnim([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber power);
        
        /// <summary>
        /// Texture and TextureImage further down take the same IDAImage argument and return the
        /// same type, so the compiler cannot catch a call to the wrong one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030009)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry Texture([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAImage texture);
        
        /// <summary>
        /// Pairs with OpacityAnim; the double has no managed range check, so values outside any
        /// expected range reach the COM side unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6003000a)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry Opacity([System.Runtime.InteropServices.InAttribute()] double level);
        
        /// <summary>
        /// DANumber form of Opacity, declared right after it so the two keep their adjacent slots.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6003000b)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry OpacityAnim([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber level);
        
        /// <summary>
        /// Worked slot: counting from GetClassName at 7, Transform lands at index 33, and the
        /// placeholder on the next line takes 34.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6003000c)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry Transform([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DATransform3 xf);
        /// <summary>
        /// Keeping this member exactly here holds Render at slot 35. Deleting it would move Render
        /// and every later member down one slot, so each of those calls would run the COM method
        /// meant for the member above it.
        /// </summary>
        void _VtblGap1_1();
        
        /// <summary>
        /// The list jumps from 0x6003000c to 0x6003000e. The vtable slot of 0x6003000d is held by
        /// _VtblGap1_1, because slots follow declaration order, not DispId values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6003000e)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAImage Render([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DACamera cam);
        
        /// <summary>
        /// Takes an IDAColor like the material color calls, but its slot, 36, comes after Render.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6003000f)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry LightColor([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAColor color);
        
        /// <summary>
        /// All three arguments are DANumber, so passing them in the wrong order compiles and
        /// silently hands the COM side the wrong coefficients; the order is constant, linear,
        /// quadratic.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030010)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry LightAttenuationAnim([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber constant, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber linear, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber quadratic);
        
        /// <summary>
        /// Double form of LightAttenuationAnim with the same constant, linear, quadratic order;
        /// each value is passed by value, unchecked.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030011)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry LightAttenuation([System.Runtime.InteropServices.InAttribute()] double constant, [System.Runtime.InteropServices.InAttribute()] double linear, [System.Runtime.InteropServices.InAttribute()] double quadratic);
        
        /// <summary>
        /// The id crosses as a plain IUnknown: a COM wrapper passes its underlying object, and any
        /// other managed object gets a COM callable wrapper. The flag is marshaled as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040000)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry AddPickData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object id, [System.Runtime.InteropServices.InAttribute()] bool ignoresOcclusion);
        
        /// <summary>
        /// Takes a second geometry plus a point and a vector, all as interface pointers; passing
        /// this same geometry as the first argument is not blocked on the managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040001)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry Shadow([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAGeometry geoContainingLights, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPoint3 planePoint, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DAVector3 planeNormal);
        
        /// <summary>
        /// Pairs with LightRange below, in the same Anim-before-plain order that LightAttenuation
        /// uses.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040002)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry LightRangeAnim([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber range);
        
        /// <summary>
        /// Plain double form of LightRangeAnim; a zero or negative range is passed through without
        /// any check here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040003)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry LightRange([System.Runtime.InteropServices.InAttribute()] double range);
        
        /// <summary>
        /// The argument is a DABoolean behavior object, not a C# bool, so the caller must build
        /// one; a null reference crosses as a null pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040004)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry BlendTextureDiffuse([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DABoolean blended);
        
        /// <summary>
        /// Same IDAColor-in, IDAGeometry-out shape as the other color calls, at slot 44.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040005)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry AmbientColor([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAColor color);
        
        /// <summary>
        /// The argument is typed object and marshaled as IUnknown, so the compiler accepts any
        /// object here; whether it is the right kind is known only when the COM side inspects it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040006)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry D3DRMTexture([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object rmTex);
        
        /// <summary>
        /// The point and vector are passed as separate interface pointers, in that order; swapping
        /// them will not compile because their types differ.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040007)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry ModelClip([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DAPoint3 planePt, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DAVector3 planeVec);
        
        /// <summary>
        /// Takes a DABoolean object like BlendTextureDiffuse; the two share a signature, so only
        /// the slot tells them apart.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040008)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry Lighting([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DABoolean lighting);
        
        /// <summary>
        /// Same signature as Texture higher up, but reached through slot 48 instead of 30.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040009)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry TextureImage([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAImage texture);
        
        /// <summary>
        /// Last declared member, at slot 49. Any new member must go after it, because inserting one
        /// earlier moves every later slot and breaks the calls that follow.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60050000)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IDAGeometry Billboard([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DAVector3 axis);
    }
}

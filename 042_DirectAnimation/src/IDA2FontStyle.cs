/*
 * The types in this namespace only describe a native COM interface to the runtime; none of them
 * contain managed logic, so every call made through them is handed to the native object behind a
 * runtime callable wrapper.
 */
namespace DirectAnimation
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid means the interface has no managed implementation. Casting a COM
    /// object to it makes the runtime query that object for the Guid, and the cast throws
    /// InvalidCastException if the object does not support it. The TypeLibType value is carried as
    /// metadata and has no effect on the member layout below.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("960D8EFF-E494-11D1-AB75-00C04FD92B6B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    public interface IDA2FontStyle : IDAFontStyle
    {
        
        /// <summary>
        /// The runtime assigns vtable slots in declaration order, not by DispId. Inserting,
        /// removing or reordering any member, including the redeclared ones further down, shifts
        /// every later slot so calls land on the wrong native method. GetClassName receives a BSTR,
        /// which the marshaler converts to a managed string and then frees.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020000)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetClassName();
        
        /// <summary>
        /// The behavior argument is marshaled as an interface pointer and marked In, so it is only
        /// passed into the native side. No value comes back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020001)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Init([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DABehavior toBvr);
        
        /// <summary>
        /// The double goes across by value. The returned interface pointer is wrapped by the
        /// runtime as a DABehavior, like the results of the other DABehavior-returning members
        /// below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020002)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Importance([System.Runtime.InteropServices.InAttribute()] double relativeImportance);
        
        /// <summary>
        /// This member takes no arguments, so its native slot receives only the object itself plus
        /// the returned pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020003)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior RunOnce();
        
        /// <summary>
        /// Here the argument is a DANumber interface rather than a plain double, which is the same
        /// split seen in the Duration/DurationAnim, Size/SizeAnim and Weight/WeightAnim pairs
        /// further down.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020004)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior SubstituteTime([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber xform);
        
        /// <summary>
        /// The parameter shares the method's name, which C# allows. This member and the next two
        /// take a behavior, a double or a BSTR string respectively, and all three return nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020005)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SwitchTo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DABehavior SwitchTo);
        
        [System.Runtime.InteropServices.DispIdAttribute(0x60020006)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SwitchToNumber([System.Runtime.InteropServices.InAttribute()] double numToSwitchTo);
        
        /// <summary>
        /// The string is converted to a BSTR for the duration of the call, and a null string goes
        /// across as a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020007)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SwitchToString([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strToSwitchTo);
        
        /// <summary>
        /// If the caller passes a managed implementation of IDABvrHook, the runtime exposes it to
        /// native code through a COM callable wrapper. That object can then be called back from the
        /// native side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020008)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Hook([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDABvrHook notifier);
        
        /// <summary>
        /// The parameter is named like the method itself. This is the plain-double form; the
        /// DANumber form follows as DurationAnim.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60020009)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Duration([System.Runtime.InteropServices.InAttribute()] double Duration);
        
        [System.Runtime.InteropServices.DispIdAttribute(0x6002000A)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior DurationAnim([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber Duration);
        
        /// <summary>
        /// No managed check is made on count, so zero or negative values reach the native method
        /// unchanged as a 32-bit integer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6002000B)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior Repeat([System.Runtime.InteropServices.InAttribute()] int count);
        
        /// <summary>
        /// This member is declared without arguments, unlike Repeat just above it, so the two
        /// occupy separate consecutive slots.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6002000C)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DABehavior RepeatForever();
        
        /// <summary>
        /// Both the argument and the result are bool with no MarshalAs, so they use the runtime's
        /// default bool marshaling for COM interface signatures. Adding a MarshalAs here would
        /// change the native type seen by the object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6002000D)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsReady([System.Runtime.InteropServices.InAttribute()] bool bBlock);
        
        /// <summary>
        /// From here through WeightAnim the members repeat IDAFontStyle's members with new. The
        /// runtime does not lay out inherited COM interface members in a derived interface's
        /// vtable, so they must be restated here in native order for the slots to line up. The new
        /// modifier only suppresses the hiding warning, and the DispIds move to the 0x6003 block.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030000)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle Bold();
        
        /// <summary>
        /// Each of these redeclared members returns IDAFontStyle, so calls chain:
        /// style.Bold().Italic() makes two native calls, the second on the interface returned by
        /// the first.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030001)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle Italic();
        
        [System.Runtime.InteropServices.DispIdAttribute(0x60030002)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle Underline();
        
        [System.Runtime.InteropServices.DispIdAttribute(0x60030003)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle Strikethrough();
        
        /// <summary>
        /// The double is passed by value; its range is not checked on the managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030004)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle AntiAliasing([System.Runtime.InteropServices.InAttribute()] double aaStyle_0);
        
        /// <summary>
        /// The color is marshaled as an interface pointer, and the result is again an IDAFontStyle
        /// that can be chained further.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030005)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle Color([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDAColor col_0);
        
        /// <summary>
        /// This takes a DAString interface, while Family below takes a BSTR string. Both exist as
        /// separate slots, and their relative order must stay as declared.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030006)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle FamilyAnim([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DAString face_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(0x60030007)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle Family([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string face_0);
        
        /// <summary>
        /// SizeAnim and Size sit in consecutive slots with the DANumber form first. This is the
        /// reverse of Weight and WeightAnim, where the double form comes first, so the order cannot
        /// be normalised without breaking the layout.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60030008)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle SizeAnim([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber size_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(0x60030009)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle Size([System.Runtime.InteropServices.InAttribute()] double size_0);
        
        /// <summary>
        /// The weight is sent as a double by value; the DANumber variant follows in the next slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x6003000A)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle Weight([System.Runtime.InteropServices.InAttribute()] double weight_0);
        
        [System.Runtime.InteropServices.DispIdAttribute(0x6003000B)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        new IDAFontStyle WeightAnim([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DANumber weight_0);
        
        /// <summary>
        /// TransformCharacters is declared after the whole redeclared block and takes its DispId
        /// from the 0x6004 block. Keeping it last leaves the slot of every member above unchanged.
        /// Its DATransform2 argument is passed as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0x60040000)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDAFontStyle TransformCharacters([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DATransform2 transform_0);
    }
}

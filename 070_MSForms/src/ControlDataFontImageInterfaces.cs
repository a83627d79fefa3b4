/*
 * Declares managed views of COM interfaces so code can call COM objects through runtime-callable
 * wrappers. IControl covers position, size, stacking, selection, focus and a bound value.
 * IDataAutoWrapper covers text, formats, clipboard and drag. IFont describes a font, and IImage
 * extends the control interface with two picture setters. No member has a managed body: each call
 * is forwarded to the COM object behind the wrapper, with arguments marshalled as the attributes
 * specify. Member order, GUIDs and DispIds must match the COM definitions, because the runtime
 * binds calls by them and nothing checks them at compile time.
 */
namespace MSForms {
    using System.Runtime.InteropServices;
    using System.Reflection;
    
    
    /// <summary>
    /// ComImport with this Guid means that casting a COM object to IControl makes the runtime query
    /// the object for this GUID. If the object does not support it, the cast throws
    /// InvalidCastException.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("04598FC6-866C-11CF-AB7C-00AA00C08FCF")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IControl {
        
        /// <summary>
        /// Size and position go through pairs of methods rather than properties, and each method
        /// has its own DispId. Setters take the value by value, and getters hand it back through an
        /// out parameter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        void _SetHeight([System.Runtime.InteropServices.In()] int Height);
        
        /// <summary>
        /// The COM call fills the out parameter. A failing HRESULT is turned into an exception by
        /// the runtime, so Height holds no usable value when the call throws.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        void _GetHeight(out int Height);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        void _SetLeft([System.Runtime.InteropServices.In()] int Left);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        void _GetLeft(out int Left);
        
        /// <summary>
        /// The four _GetOld* methods have no setters here, so the old geometry values can be read
        /// but never written through this interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        void _GetOldHeight(out int OldHeight);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        void _GetOldLeft(out int OldLeft);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        void _GetOldTop(out int OldTop);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        void _GetOldWidth(out int OldWidth);
        
        /// <summary>
        /// Top is the last of the four coordinates with its own setter and getter. _Move further
        /// down sets all four in one call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        void _SetTop([System.Runtime.InteropServices.In()] int Top);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        void _GetTop(out int Top);
        
        /// <summary>
        /// set_BoundValue and get_BoundValue share one DispId, as a COM property's put and get do;
        /// they differ only by invoke kind. They are declared as plain methods, so C# callers call
        /// them by name rather than with property syntax. The ref object is passed as a pointer to
        /// a VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385328)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(84)))]
        void set_BoundValue([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object BoundValue);
        
        /// <summary>
        /// The VARIANT result is converted to object, so the caller may get a boxed value, a
        /// string, a wrapper, null for VT_EMPTY or DBNull for VT_NULL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385328)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(84)))]
        object get_BoundValue();
        
        /// <summary>
        /// Width follows the same set/get pattern as Height, Left and Top. Values cross as 32-bit
        /// ints with no unit conversion on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
        void _SetWidth([System.Runtime.InteropServices.In()] int Width);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        void _GetWidth(out int Width);
        
        /// <summary>
        /// Move takes every argument as an optional VARIANT, so a caller can pass only some of
        /// them. C# fills an omitted one with Type.Missing, which the marshaller sends as a
        /// not-supplied VARIANT. Passing null instead sends VT_EMPTY, which is a different value
        /// from an omitted argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385088)]
        void Move(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Left, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Top, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Width, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Height, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Layout);
        
        /// <summary>
        /// ZOrder takes its position as an optional VARIANT. _ZOrder at the end of the interface
        /// takes the same argument typed as fmZOrder, so the two differ in marshalling, not in
        /// parameter count.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385083)]
        void ZOrder(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object zPosition);
        
        /// <summary>
        /// The bool is marshalled as a COM VARIANT_BOOL, so true crosses as -1 and false as 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385086)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void Select([System.Runtime.InteropServices.In()] bool SelectInGroup);
        
        /// <summary>
        /// SetFocus takes no arguments and returns nothing. A failure surfaces only as an exception
        /// translated from the HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385085)]
        void SetFocus();
        
        /// <summary>
        /// _GethWnd and _GetID return their value directly instead of through an out parameter. The
        /// handle comes back as a 32-bit int; to use it as an IntPtr, convert it with new
        /// IntPtr(value).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743867)]
        int _GethWnd();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743868)]
        int _GetID();
        
        /// <summary>
        /// _Move takes the same four geometry values as Move, but as plain ints that are all
        /// required and with no Layout argument. For example, _Move(10, 20, 100, 50) passes Left
        /// 10, Top 20, Width 100 and Height 50.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        void _Move(
                [System.Runtime.InteropServices.In()] int Left, 
                [System.Runtime.InteropServices.In()] int Top, 
                [System.Runtime.InteropServices.In()] int Width, 
                [System.Runtime.InteropServices.In()] int Height);
        
        /// <summary>
        /// The fmZOrder argument is marshalled as its underlying integer value, not as a VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743870)]
        void _ZOrder([System.Runtime.InteropServices.In()] MSForms.fmZOrder zPosition);
    }
    
    /// <summary>
    /// IDataAutoWrapper has its own GUID and does not extend IControl. A COM object yields it only
    /// when it answers a query for this GUID.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("EC72F590-F375-11CE-B9E8-00AA006B1A69")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4304)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IDataAutoWrapper {
        
        /// <summary>
        /// Clear takes no arguments. Like the other members here, it is reachable both by DispId
        /// and by its position in the interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        void Clear();
        
        /// <summary>
        /// GetFormat's bool result comes back as a VARIANT_BOOL, and any nonzero value reads as
        /// true. Format is required here, unlike in GetText and SetText, and can be any value the
        /// marshaller can place in a VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        bool GetFormat(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Format);
        
        /// <summary>
        /// The runtime copies the returned BSTR into a managed string and then frees it. An omitted
        /// Format arrives as a not-supplied VARIANT rather than as a default chosen on the managed
        /// side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        string GetText(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Format);
        
        /// <summary>
        /// Text is marshalled as a BSTR allocated for the call. Format is the optional trailing
        /// argument, so SetText(text) alone is a valid call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        void SetText(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Format);
        
        /// <summary>
        /// PutInClipboard and GetFromClipboard take no arguments and return nothing. Data moves
        /// between the object and the clipboard inside the COM call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        void PutInClipboard();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        void GetFromClipboard();
        
        /// <summary>
        /// StartDrag converts the integer the COM method returns into an fmDropEffect value.
        /// OKEffect is an optional VARIANT, handled like the Format arguments above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        MSForms.fmDropEffect StartDrag(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object OKEffect);
    }
    
    /// <summary>
    /// DefaultMember("Name") makes Name the default member for reflection and late-bound callers,
    /// matching Name's DispId 0.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Reflection.DefaultMemberAttribute("Name")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    [System.Runtime.InteropServices.GuidAttribute("BEF6E002-A874-101A-8BBA-00AA00300CAB")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    public interface IFont {
        
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        string Name {
            // The getter copies the returned BSTR into a managed string, and the runtime frees the
            // BSTR afterwards.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter allocates a BSTR for the duration of the call. A null string is sent as a
            // null BSTR, not as an empty string.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()] 
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Size is a decimal marshalled as COM currency, a 64-bit integer scaled by 10,000. For
        /// example, 10.5 crosses as 105000, and digits beyond the fourth decimal place cannot be
        /// carried.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        decimal Size {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Currency)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()] 
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Currency)]
            set;
        }
        
        /// <summary>
        /// Bold, Italic, Underline and Strikethrough are independent bool properties. Each pairs a
        /// getter and a setter under one DispId, from 3 through 6.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        bool Bold {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()] 
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        bool Italic {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()] 
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        bool Underline {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()] 
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        bool Strikethrough {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()] 
            set;
        }
        
        /// <summary>
        /// Weight and Charset are 16-bit shorts, so the managed side can only express values from
        /// -32768 to 32767. For example, 700 fits, while 40000 does not compile without a wrapping
        /// cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        short Weight {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()] 
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        short Charset {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()] 
            set;
        }
        
        /// <summary>
        /// hFont has only a getter, so the handle can be read but not replaced. ComAliasName
        /// records the OLE_HANDLE name for type-library readers without changing how the int is
        /// marshalled.
        /// </summary>
        [System.Runtime.InteropServices.ComAliasNameAttribute("MSForms.OLE_HANDLE")]
        [System.Runtime.InteropServices.DispIdAttribute(1610678288)]
        int hFont {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("MSForms.OLE_HANDLE")]
            get;
        }
        
        /// <summary>
        /// Clone and the methods after it carry no DispId, so they can be reached only through
        /// vtable slots, which follow declaration order. Moving or inserting a member above them
        /// shifts every slot. Clone hands back a new wrapper through an out interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Clone([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out MSForms.IFont lplpfont);
        
        /// <summary>
        /// IsEqual passes the other font as a COM interface pointer. Its managed signature has no
        /// return value, so a failing HRESULT, raised as an exception, is all the caller gets back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IsEqual(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MSForms.IFont lpFontOther);
        
        /// <summary>
        /// The two ints are sent in the order cyLogical, then cyHimetric. Swapping them still
        /// compiles but changes the ratio the object receives; for example, (10, 20) becomes (20,
        /// 10).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetRatio(
                [System.Runtime.InteropServices.In()] int cyLogical, 
                [System.Runtime.InteropServices.In()] int cyHimetric);
        
        /// <summary>
        /// AddRefHfont and ReleaseHfont take the same OLE_HANDLE-aliased int that hFont returns.
        /// They are separate calls, so the caller must pair them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddRefHfont(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.ComAliasNameAttribute("MSForms.OLE_HANDLE")] int hFont);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ReleaseHfont(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.ComAliasNameAttribute("MSForms.OLE_HANDLE")] int hFont);
    }
    
    /// <summary>
    /// IImage lists every IControl member again before its own two methods, because COM interop
    /// does not lay out inherited members in a derived ComImport interface. The runtime sees
    /// IImage's slots in IImage's own declaration order, so this leading block must mirror IControl
    /// exactly, member for member.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("4C599243-6926-101B-9992-00000B65C6F9")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IImage : MSForms.IControl {
        
        /// <summary>
        /// These redeclarations hide the IControl members that have the same signatures. A call
        /// through an IImage reference uses IImage's slot, while a call through an IControl
        /// reference goes to the object's IControl interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        void _SetHeight([System.Runtime.InteropServices.In()] int Height);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        void _GetHeight(out int Height);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        void _SetLeft([System.Runtime.InteropServices.In()] int Left);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        void _GetLeft(out int Left);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        void _GetOldHeight(out int OldHeight);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        void _GetOldLeft(out int OldLeft);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        void _GetOldTop(out int OldTop);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        void _GetOldWidth(out int OldWidth);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        void _SetTop([System.Runtime.InteropServices.In()] int Top);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        void _GetTop(out int Top);
        
        /// <summary>
        /// The BoundValue pair repeats IControl's shared-DispId arrangement, so late-bound callers
        /// see the same accessors on both interfaces.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385328)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(84)))]
        void set_BoundValue([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object BoundValue);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385328)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(84)))]
        object get_BoundValue();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
        void _SetWidth([System.Runtime.InteropServices.In()] int Width);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        void _GetWidth(out int Width);
        
        /// <summary>
        /// Move, ZOrder, Select and SetFocus keep the same DispIds as in IControl, so late-bound
        /// callers use the same identifiers on either interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385088)]
        void Move(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Left, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Top, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Width, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Height, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Layout);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385083)]
        void ZOrder(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Optional()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object zPosition);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385086)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void Select([System.Runtime.InteropServices.In()] bool SelectInGroup);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385085)]
        void SetFocus();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743867)]
        int _GethWnd();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743868)]
        int _GetID();
        
        /// <summary>
        /// _Move and _ZOrder end the repeated block. IImage's own members must stay after them so
        /// that the inherited part of the layout is unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        void _Move(
                [System.Runtime.InteropServices.In()] int Left, 
                [System.Runtime.InteropServices.In()] int Top, 
                [System.Runtime.InteropServices.In()] int Width, 
                [System.Runtime.InteropServices.In()] int Height);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743870)]
        void _ZOrder([System.Runtime.InteropServices.In()] MSForms.fmZOrder zPosition);
        
        /// <summary>
        /// let_Picture passes a stdole.StdPicture as an interface pointer and has no matching
        /// getter here, so a picture can be assigned but not read back through IImage. Despite the
        /// SpecialName marking it is a plain method, called by name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(-523)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(20)))]
        void let_Picture([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture Picture);
        
        /// <summary>
        /// let_MouseIcon follows the same pattern for the mouse icon. Passing null sends a null
        /// interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(-522)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(20)))]
        void let_MouseIcon([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture MouseIcon);
    }
}

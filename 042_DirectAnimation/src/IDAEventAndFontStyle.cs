/*
 * Declares two COM interfaces that managed code uses to call an unmanaged COM implementation; the
 * runtime matches each by its Guid when a COM object is cast to it, and routes every call through
 * that object. Both extend IDABehavior, first repeat a shared block of members and then add their
 * own. Strings cross as BSTRs and objects as COM interface pointers, and most methods hand back
 * another behavior or interface, so calls can be chained. Without PreserveSig, a failing HRESULT
 * from the COM side surfaces as a managed exception rather than a return code.
 */
namespace DirectAnimation
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ComImport with this Guid lets a runtime-callable wrapper be cast to IDAEvent; if the Guid
    /// changes, the QueryInterface behind the cast fails and the cast throws InvalidCastException.
    /// </summary>
    [TypeLibType(((short)(4176)))]
    [Guid("50B4791E-4731-11D0-8912-00C04FC2A0CA")]
    [ComImport()]
    public interface IDAEvent : DirectAnimation.IDABehavior
    {
        
        /// <summary>
        /// The members from GetClassName through IsReady repeat the base interface because COM
        /// interop builds the vtable only from members declared on this interface, so they must
        /// stay first and in this order, or every later slot, Notify included, would call the wrong
        /// native method.
        /// </summary>
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string GetClassName();

        [DispId(1610743809)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Init([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior toBvr);
        
        [DispId(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Importance([In()] double relativeImportance);
        
        [DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior RunOnce();
        
        [DispId(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior SubstituteTime([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber xform);
        
        /// <summary>
        /// SwitchTo, SwitchToNumber and SwitchToString differ only in argument type: a behavior, a
        /// double, or a string sent as a BSTR. None returns a value, so a failure shows only as an
        /// exception.
        /// </summary>
        [DispId(1610743813)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SwitchTo([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior SwitchTo);
        
        [DispId(1610743814)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In()] double numToSwitchTo);
        
        [DispId(1610743815)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SwitchToString([In()] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        
        /// <summary>
        /// The notifier is passed as an interface pointer, so a managed implementation of
        /// IDABvrHook is exposed to native code through a COM-callable wrapper.
        /// </summary>
        [DispId(1610743816)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Hook([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDABvrHook notifier);
        
        /// <summary>
        /// Duration takes a fixed double while DurationAnim takes a DANumber; both return
        /// DABehavior rather than IDAEvent, so a caller that needs the event members again must
        /// cast the result.
        /// </summary>
        [DispId(1610743817)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Duration([In()] double Duration);
        
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior DurationAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber Duration);
        
        /// <summary>
        /// count is a 32-bit int; RepeatForever is a separate member and takes no count.
        /// </summary>
        [DispId(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Repeat([In()] int count);
        
        [DispId(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior RepeatForever();
        
        /// <summary>
        /// bBlock has no MarshalAs, so on a COM interface it crosses as a VARIANT_BOOL, as does the
        /// result.
        /// </summary>
        [DispId(1610743821)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool IsReady([In()] bool bBlock);
        
        /// <summary>
        /// The DispId sequence jumps to a higher base here, at the first member IDAEvent adds;
        /// late-bound IDispatch callers use these ids, so each must stay unique within the
        /// interface and unchanged.
        /// </summary>
        [DispId(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAEvent Notify([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAUntilNotifier notifier);
        
        /// <summary>
        /// Snapshot and AttachData each take a DABehavior and return IDAEvent, so they chain with
        /// Notify and with each other on one event.
        /// </summary>
        [DispId(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAEvent Snapshot([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior behavior);
        
        [DispId(1610809346)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAEvent AttachData([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior data);
        
        /// <summary>
        /// ScriptCallback passes two separate BSTRs, the scriptlet text first and the language
        /// second; swapping them still compiles but sends the wrong strings.
        /// </summary>
        [DispId(1610809347)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAEvent ScriptCallback([In()] [MarshalAs(UnmanagedType.BStr)] string scriptlet, [In()] [MarshalAs(UnmanagedType.BStr)] string language);
    }
    
    /// <summary>
    /// IDAFontStyle follows the same pattern under its own Guid and repeats the same base block
    /// with the same DispIds, which is allowed because ids only need to be unique within one
    /// interface.
    /// </summary>
    [TypeLibType(((short)(4176)))]
    [Guid("25B0F91D-D23D-11D0-9B85-00C04FC2F51D")]
    [ComImport()]
    public interface IDAFontStyle : DirectAnimation.IDABehavior
    {
        
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        string GetClassName();
        
        [DispId(1610743809)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Init([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior toBvr);
        
        [DispId(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Importance([In()] double relativeImportance);
        
        [DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior RunOnce();
        
        [DispId(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior SubstituteTime([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber xform);
        
        [DispId(1610743813)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SwitchTo([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior SwitchTo);
        
        [DispId(1610743814)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In()] double numToSwitchTo);
        
        [DispId(1610743815)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SwitchToString([In()] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        
        [DispId(1610743816)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Hook([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDABvrHook notifier);
        
        [DispId(1610743817)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Duration([In()] double Duration);
        
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior DurationAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber Duration);
        
        [DispId(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Repeat([In()] int count);
        
        [DispId(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior RepeatForever();
        
        [DispId(1610743821)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool IsReady([In()] bool bBlock);
        
        /// <summary>
        /// Bold, Italic, Underline and Strikethrough take no arguments and each returns
        /// IDAFontStyle, so styles compose by chaining; for example style.Bold().Italic() makes two
        /// COM calls and keeps the second result.
        /// </summary>
        [DispId(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle Bold();
        
        [DispId(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle Italic();
        
        [DispId(1610809346)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle Underline();
        
        [DispId(1610809347)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle Strikethrough();
        
        /// <summary>
        /// aaStyle is a double and no range is checked on the managed side, so any value reaches
        /// the COM object as given.
        /// </summary>
        [DispId(1610809348)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle AntiAliasing([In()] double aaStyle);
        
        [DispId(1610809349)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle Color([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor col);
        
        /// <summary>
        /// Family and FamilyAnim, Size and SizeAnim, and Weight and WeightAnim each pair a plain
        /// value (string or double) with a DAString or DANumber argument; every member holds its
        /// own slot and DispId, so a new variant must be added as a new member, not by changing an
        /// existing signature.
        /// </summary>
        [DispId(1610809350)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle FamilyAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAString face);
        
        [DispId(1610809351)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle Family([In()] [MarshalAs(UnmanagedType.BStr)] string face);
        
        [DispId(1610809352)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle SizeAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber size);
        
        [DispId(1610809353)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle Size([In()] double size);
        
        [DispId(1610809354)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle Weight([In()] double weight);
        
        /// <summary>
        /// WeightAnim holds the last slot; new members belong after it so existing vtable offsets
        /// and DispIds stay valid.
        /// </summary>
        [DispId(1610809355)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAFontStyle WeightAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber weight);
    }
}

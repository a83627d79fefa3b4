/*
 * COM-imported scroll bar class whose methods are InternalCall externs routed to the native
 * control through IScrollbar and ScrollBar. ScrollbarEvents_Event, together with the
 * ComSourceInterfaces entry naming ScrollbarEvents, exposes the control's events as .NET events.
 * Geometry is read and written through _Get and _Set pairs with out parameters, while the _GetOld
 * getters only read. Several operations appear twice: Move and ZOrder take optional VARIANTs,
 * while _Move and _ZOrder take typed ints or an fmZOrder value.
 */
using stdole;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System;

namespace MSForms
{
    [Guid("DFD181E0-5E2F-11CE-A449-00AA004A803D")]
    [ClassInterface((short) 0)]
    [ComSourceInterfaces("MSForms.ScrollbarEvents\0\0")]
    [ComImport]
    [System.Reflection.DefaultMember("Value")]
    [TypeLibType((short) 32)]
    public partial class ScrollBarClass : IScrollbar, ScrollBar, ScrollbarEvents_Event
    {
      [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _SetHeight([In] int Height);

      [DispId(1610743817), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetHeight(out int Height);

      [DispId(1610743825), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _SetLeft([In] int Left);

      [DispId(1610743826), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetLeft(out int Left);

      /// <summary>
      /// The _GetOld getters have no matching setters here and only read through out parameters.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743831)]
      public virtual extern void _GetOldHeight(out int OldHeight);

      [DispId(1610743833), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetOldLeft(out int OldLeft);

      [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743835)]
      public virtual extern void _GetOldTop(out int OldTop);

      [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743837)]
      public virtual extern void _GetOldWidth(out int OldWidth);

      [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743851)]
      public virtual extern void _SetTop([In] int Top);

      [DispId(1610743852), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetTop(out int Top);

      /// <summary>
      /// set_BoundValue and get_BoundValue share one dispatch id, forming the put and get sides of
      /// a single property; the setter takes its VARIANT by ref.
      /// </summary>
      [DispId(-2147385328), TypeLibFunc((short) 84), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
      public virtual extern void set_BoundValue([In, MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

      [SpecialName, TypeLibFunc((short) 84), DispId(-2147385328), MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Struct)]
      public virtual extern object get_BoundValue();

      [DispId(1610743859), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _SetWidth([In] int Width);

      [DispId(1610743860), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetWidth(out int Width);

      /// <summary>
      /// Every argument is an optional VARIANT, so a caller may pass only some and the omitted ones
      /// arrive as missing values; _Move below requires all four sizes as ints and has no Layout
      /// argument.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385088)]
      public virtual extern void Move([In, Optional, MarshalAs(UnmanagedType.Struct)] object Left, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Width, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Height, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Layout);

      [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385083)]
      public virtual extern void ZOrder([In, Optional, MarshalAs(UnmanagedType.Struct)] object zPosition);

      [TypeLibFunc((short) 64), MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385086)]
      public virtual extern void Select([In] bool SelectInGroup);

      [DispId(-2147385085), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void SetFocus();

      /// <summary>
      /// _GethWnd and _GetID return their int directly instead of through an out parameter like the
      /// geometry getters.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743867)]
      public virtual extern int _GethWnd();

      [DispId(1610743868), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern int _GetID();

      [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743869)]
      public virtual extern void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);

      /// <summary>
      /// Typed counterpart of ZOrder, taking an fmZOrder enum value instead of an optional VARIANT.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743870)]
      public virtual extern void _ZOrder([In] fmZOrder zPosition);

      /// <summary>
      /// Let accessor assigning the mouse icon as a StdPicture interface, in the same form as
      /// let_Picture on the page class.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), SpecialName, TypeLibFunc((short) 20), DispId(-522)]
      public virtual extern void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);
    }
}

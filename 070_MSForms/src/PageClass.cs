/*
 * Managed binding for a COM page object. Because the class is ComImport under its Guid, instances
 * come from COM rather than from a managed constructor. Every method is a virtual extern marked
 * InternalCall, so none has a managed body and each call is routed through IPage and Page to the
 * native object. Layout values are split into _Set and _Get methods, where getters answer through
 * out parameters. The remaining methods, covering clipboard, undo and redo, repaint, scrolling and
 * tab order, return nothing.
 */
using stdole;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System;

namespace MSForms
{
    /// <summary>
    /// ClassInterface value 0 suppresses a generated class interface, so callers reach these
    /// members through IPage and Page.
    /// </summary>
    [TypeLibType((short)2)]
    [System.Reflection.DefaultMember("Controls")]
    [ClassInterface((short)0)]
    [Guid("5CEF5610-713D-11CE-80C9-00AA00611080")]
    [ComImport]
    public class PageClass : IPage, Page
    {
      /// <summary>
      /// Getters here report through an out int rather than a return value; the scroll and grid
      /// values below pair each getter with a matching _Set method.
      /// </summary>
      [DispId(1610743824), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetInsideHeight(out int InsideHeight);

      [DispId(1610743826), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetInsideWidth(out int InsideWidth);

      /// <summary>
      /// SpecialName marks this as the let accessor of a Picture property, passing the StdPicture
      /// as a COM interface pointer.
      /// </summary>
      [DispId(-523), TypeLibFunc((short) 4), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
      public virtual extern void let_Picture([In, MarshalAs(UnmanagedType.Interface)] StdPicture Picture);

      [DispId(1610743843), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _SetScrollHeight([In] int ScrollHeight);

      [DispId(1610743844), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetScrollHeight(out int ScrollHeight);

      [DispId(1610743847), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _SetScrollLeft([In] int ScrollLeft);

      [DispId(1610743848), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetScrollLeft(out int ScrollLeft);

      [DispId(1610743851), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _SetScrollTop([In] int ScrollTop);

      [DispId(1610743852), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetScrollTop(out int ScrollTop);

      [DispId(1610743855), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _SetScrollWidth([In] int ScrollWidth);

      [DispId(1610743856), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetScrollWidth(out int ScrollWidth);

      [DispId(1610743881), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _SetGridX([In] int GridX);

      [DispId(1610743882), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetGridX(out int GridX);

      [DispId(1610743885), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _SetGridY([In] int GridY);

      [DispId(1610743886), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void _GetGridY(out int GridY);

      /// <summary>
      /// Copy, Cut and Paste take no arguments and return nothing, so a failure reported by the
      /// native object surfaces only as an exception from the interop layer.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), DispId(512)]
      public virtual extern void Copy();

      [MethodImpl(MethodImplOptions.InternalCall), DispId(513)]
      public virtual extern void Cut();

      [MethodImpl(MethodImplOptions.InternalCall), DispId(514)]
      public virtual extern void Paste();

      [DispId(515), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void RedoAction();

      [MethodImpl(MethodImplOptions.InternalCall), DispId(516)]
      public virtual extern void Repaint();

      /// <summary>
      /// Both actions are optional VARIANTs; an argument the caller omits is sent as a
      /// missing-value VARIANT rather than as null.
      /// </summary>
      [DispId(517), MethodImpl(MethodImplOptions.InternalCall)]
      public virtual extern void Scroll([In, Optional, MarshalAs(UnmanagedType.Struct)] object xAction, [In, Optional, MarshalAs(UnmanagedType.Struct)] object yAction);

      [MethodImpl(MethodImplOptions.InternalCall), DispId(518)]
      public virtual extern void SetDefaultTabOrder();

      [MethodImpl(MethodImplOptions.InternalCall), DispId(519)]
      public virtual extern void UndoAction();
    }
}

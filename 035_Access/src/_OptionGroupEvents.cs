/*
 * Declares the callback interface through which the host reports option group events: value
 * updates, entering and leaving, clicks and mouse activity. It is IUnknown-based, so it is called
 * only through its vtable, and member order fixes each event's slot.
 */
namespace Access
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// Events that can occur on option group.
    /// </summary>
    [ComImport, 
     Guid("BC9E4348-F037-11CD-8701-00AA003F0F07"), 
     TypeLibType(TypeLibTypeFlags.FHidden), 
     InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface _OptionGroupEvents
    {
        /// <summary>
        /// BeforeUpdate, Exit and DblClick pass Cancel as an out short, so an implementation must
        /// assign it before returning, and that value goes back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeforeUpdate(out short Cancel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AfterUpdate();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Enter();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Exit(out short Cancel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Click();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DblClick(out short Cancel);
        /// <summary>
        /// The mouse events marshal button, shift state and both coordinates in both directions, so
        /// any change a handler makes is written back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseDown([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseMove([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseUp([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
    }
}

/*
 * Declares managed bindings for COM objects so .NET code can create and call them: two coclass
 * wrappers, the interfaces they expose, and a small preset interface family. Creating one of the
 * CoClass-tagged interfaces with new yields a runtime-callable wrapper over the matching class,
 * whose extern members forward each call to the native object. Members of the dual interfaces can
 * be called by vtable slot or by DispId through IDispatch, while IEQData members are reached by
 * vtable slot only. The equalizer object supports callbacks: Subscribe registers a listener and
 * returns a cookie that Unsubscribe later needs.
 */
namespace WMPUI
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The CoClass attribute lets "new DotPlaneEffect()" compile; the runtime then creates
    /// DotPlaneEffectClass by its class GUID and hands it back through this interface, which adds
    /// no members of its own.
    /// </summary>
    [ComImport, CoClass(typeof(DotPlaneEffectClass)), Guid("40C6BDEF-9C90-49D4-AD20-BEF81A6C5F22"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public interface DotPlaneEffect : IDotPlaneEffect
    {
    }

    /// <summary>
    /// Same pattern as DotPlaneEffect: "new EQData()" creates an EQDataClass instance and exposes
    /// the IEQData members.
    /// </summary>
    [ComImport, Guid("82C22C29-4573-46dc-91A9-1E8ED011E549"), CoClass(typeof(EQDataClass)), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public interface EQData : IEQData
    {
    }

    /// <summary>
    /// With ClassInterfaceType.None no class interface is generated, so callers reach this object's
    /// members only through IDotPlaneEffect or DotPlaneEffect.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("61180810-EF20-11D2-9431-00A0C92A2F2D"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class DotPlaneEffectClass : IDotPlaneEffect, DotPlaneEffect
    {
        /// <summary>
        /// The DispId matches the one on IDotPlaneEffect.reset, so late-bound and early-bound calls
        /// land on the same native member; the runtime supplies the method body.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2079)]
        public virtual extern void reset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x207a)]
        public virtual extern void stopSpin();
    }

    /// <summary>
    /// Members are listed in the same order as in IEQData; each extern body is provided by the
    /// runtime and forwards the call to the native object.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("46B9A41C-67A7-491C-BCA3-27BBAAFC7DDF")]
    public class EQDataClass : IEQData, EQData
    {
        /// <summary>
        /// Returns a cookie in pdwCookie that identifies this subscription; keep it, since
        /// Unsubscribe needs the same value to remove the listener.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Subscribe([In, MarshalAs(UnmanagedType.Interface)] IEQDataEvent pEQDataEvent, out uint pdwCookie);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Unsubscribe([In] uint dwCookie);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetLevel([In] int iIndex, [In] float flValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetBypass([In] int fBypass);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetPreset([In] int nPreset);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetEnhancedAudio([In] int fEnhancedAudio);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetSpeakerSize([In, ComAliasName("WMPUI.SPEAKER_SIZE")] SPEAKER_SIZE eSpeakerSize);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetTruBassLevel([In] float flTruBassLevel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetWowLevel([In] float flWowLevel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetLevel([In] int iIndex, out float pflValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetBypass(out int pfBypass);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPreset(out int pnPreset);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPresetTitle([MarshalAs(UnmanagedType.BStr)] out string pbstrTitle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPresetCount(out int pnPresetCount);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetEnhancedAudio(out int pfEnhancedAudio);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetSpeakerSize([ComAliasName("WMPUI.SPEAKER_SIZE")] out SPEAKER_SIZE peSpeakerSize);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetTruBassLevel(out float pflTruBassLevel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetWowLevel(out float pflWowLevel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Load([In, MarshalAs(UnmanagedType.IUnknown)] object punkPrefMgr);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Save([In, MarshalAs(UnmanagedType.IUnknown)] object punkPrefMgr);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetPresetTitleByIndex([In] int iPresetIndex, [MarshalAs(UnmanagedType.BStr)] out string pbstrTitle);
    }

    /// <summary>
    /// Dual interface: each member can be called through its vtable slot or through IDispatch using
    /// its DispId.
    /// </summary>
    [ComImport, Guid("40C6BDE7-9C90-49D4-AD20-BEF81A6C5F22"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IBatteryPreset
    {
        /// <summary>
        /// Both accessors use DispId 1; the string crosses as a BSTR, which the marshaler converts
        /// to and from a managed string.
        /// </summary>
        [DispId(1)]
        string title { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
    }

    /// <summary>
    /// COM interop does not carry an inherited interface's members into the derived vtable, so
    /// title is declared again here with new to keep the base member's slot first.
    /// </summary>
    [ComImport, Guid("F85E2D65-207D-48DB-84B1-915E1735DB17"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IBatteryRandomPreset : IBatteryPreset
    {
        [DispId(1)]
        new string title { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
    }

    /// <summary>
    /// Redeclares title with new for the same vtable reason as IBatteryRandomPreset.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("876E7208-0172-4EBB-B08B-2E1D30DFE44C"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IBatterySavedPreset : IBatteryPreset
    {
        [DispId(1)]
        new string title { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
    }

    /// <summary>
    /// Both methods take no arguments and return nothing on the managed side; because PreserveSig
    /// is not set, a failing HRESULT surfaces as an exception.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("37327700-EF20-11D2-9431-00A0C92A2F2D"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IDotPlaneEffect
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2079)]
        void reset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x207a)]
        void stopSpin();
    }

    /// <summary>
    /// IUnknown-only interface: there is no IDispatch path, so calls bind purely by vtable position
    /// and the member order below must match the native declaration; reordering or inserting
    /// members would call the wrong native method.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("1D4A001F-46E7-4E15-B20D-DD1D5C2CD250")]
    public interface IEQData
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Subscribe([In, MarshalAs(UnmanagedType.Interface)] IEQDataEvent pEQDataEvent, out uint pdwCookie);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Unsubscribe([In] uint dwCookie);
        /// <summary>
        /// The native object decides which values of iIndex are valid; GetLevel takes its index the
        /// same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetLevel([In] int iIndex, [In] float flValue);
        /// <summary>
        /// The flag travels as a 32-bit int rather than a managed bool, matching the native
        /// signature; GetBypass returns it in the same form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetBypass([In] int fBypass);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetPreset([In] int nPreset);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetEnhancedAudio([In] int fEnhancedAudio);
        /// <summary>
        /// ComAliasName records the type-library name of the enum; the value itself marshals as the
        /// SPEAKER_SIZE enum.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetSpeakerSize([In, ComAliasName("WMPUI.SPEAKER_SIZE")] SPEAKER_SIZE eSpeakerSize);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetTruBassLevel([In] float flTruBassLevel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetWowLevel([In] float flWowLevel);
        /// <summary>
        /// Getters return their result through out parameters because the native return value is
        /// the HRESULT, which the runtime turns into an exception on failure.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetLevel([In] int iIndex, out float pflValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetBypass(out int pfBypass);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetPreset(out int pnPreset);
        /// <summary>
        /// The BSTR returned by the native side is copied into a managed string and then released
        /// by the marshaler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetPresetTitle([MarshalAs(UnmanagedType.BStr)] out string pbstrTitle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetPresetCount(out int pnPresetCount);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetEnhancedAudio(out int pfEnhancedAudio);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetSpeakerSize([ComAliasName("WMPUI.SPEAKER_SIZE")] out SPEAKER_SIZE peSpeakerSize);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetTruBassLevel(out float pflTruBassLevel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetWowLevel(out float pflWowLevel);
        /// <summary>
        /// The preference object is passed as a raw IUnknown pointer, so any COM object can be
        /// supplied; Save takes the same kind of argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Load([In, MarshalAs(UnmanagedType.IUnknown)] object punkPrefMgr);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Save([In, MarshalAs(UnmanagedType.IUnknown)] object punkPrefMgr);
        /// <summary>
        /// Like GetPresetTitle, but returns the title of the preset selected by iPresetIndex, with
        /// the range of valid indexes decided by the native object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetPresetTitleByIndex([In] int iPresetIndex, [MarshalAs(UnmanagedType.BStr)] out string pbstrTitle);
    }
}

/*
 * Declares two COM interfaces that the runtime binds to unmanaged objects by GUID. The first
 * receives status text, error HRESULTs and a start/stop flag. The second is a sound behavior whose
 * members mostly return further behavior or sound interfaces, so calls can be chained. Neither
 * interface has a body here. Each call goes through the object's COM vtable in declaration order,
 * strings cross as BSTRs, and a failing HRESULT is raised as an exception because no member uses
 * PreserveSig.
 */
namespace DirectAnimation
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The short is read as TypeLibTypeFlags. 4160 is FDispatchable plus FDual, so callers can bind
    /// through either the vtable or IDispatch. ComImport with this GUID makes a cast of a COM
    /// object to IDASite a QueryInterface for that IID.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.GuidAttribute("45393DF0-54B9-11CF-92A2-00AA00B8A733")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IDASite
    {
        /// <summary>
        /// Declaration order fixes the vtable slot, and this one comes right after the IDispatch
        /// methods of a dual interface. Inserting or reordering members shifts every later call
        /// onto the wrong native function. InternalCall means there is no managed body.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        void SetStatusText([In()] [MarshalAs(UnmanagedType.BStr)] string StatusText);

        /// <summary>
        /// UnmanagedType.Error marshals hr as an HRESULT, so a negative failure code passes through
        /// unchanged. The text travels separately as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void ReportError([In()] [MarshalAs(UnmanagedType.Error)] int hr, [In()] [MarshalAs(UnmanagedType.BStr)] string ErrorText);

        /// <summary>
        /// With no MarshalAs, a bool in a COM interface method is marshaled as VARIANT_BOOL, so
        /// true crosses as -1 and false as 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        void ReportGC([In()] bool bStarting);
    }
    
    /// <summary>
    /// 4176 is 4160 plus FHidden (16). This gives the same dual, dispatchable binding as IDASite,
    /// but the interface is hidden from type-library browsers. A ComImport interface's vtable comes
    /// only from its own declarations, so every slot, including any shared with IDABehavior, must
    /// be declared here in order.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    [System.Runtime.InteropServices.GuidAttribute("C46C1BE3-3C52-11D0-9200-848C1D000000")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IDASound : DirectAnimation.IDABehavior
    {
        /// <summary>
        /// DispIds from 1610743808 to 1610743821 cover GetClassName through IsReady, on the same
        /// base as IDASite's. Late-bound callers resolve members by these numbers, so changing one
        /// breaks IDispatch calls even while vtable calls still work.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();

        /// <summary>
        /// Only the HRESULT comes back; a failing one surfaces as an exception rather than a return
        /// value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void Init([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior toBvr);

        /// <summary>
        /// Returning an interface lets calls chain, as in snd.Importance(0.5).RunOnce(). The result
        /// is typed DABehavior, not IDASound, so reaching sound members again needs a cast, which
        /// performs a QueryInterface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior Importance([In()] double relativeImportance);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior RunOnce();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior SubstituteTime([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber xform);

        /// <summary>
        /// SwitchTo, SwitchToNumber and SwitchToString return nothing and take a behavior, a double
        /// and a BSTR respectively. A parameter named like its method compiles because parameter
        /// names have their own scope.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        void SwitchTo([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior SwitchTo);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        void SwitchToNumber([In()] double numToSwitchTo);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        void SwitchToString([In()] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);

        /// <summary>
        /// MarshalAs Interface passes notifier as the IDABvrHook pointer itself rather than as
        /// IUnknown or IDispatch.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior Hook([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDABvrHook notifier);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior Duration([In()] double Duration);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior DurationAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber Duration);

        /// <summary>
        /// count is passed as a 32-bit int with no managed check, so zero or negative values reach
        /// the native code as they are.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior Repeat([In()] int count);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DABehavior RepeatForever();

        /// <summary>
        /// bBlock crosses as VARIANT_BOOL like ReportGC's flag, and the bool result is converted
        /// back from the same form.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsReady([In()] bool bBlock);

        /// <summary>
        /// DispIds jump by 65536 here, to 1610809344, starting a second numbering base. PhaseAnim
        /// through Loop return DASound, so their results chain straight into further sound calls,
        /// unlike the DABehavior results above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound PhaseAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber phaseAmt_0);

        /// <summary>
        /// Each ...Anim member takes a DANumber interface while its partner takes a plain double:
        /// PhaseAnim and Phase, RateAnim and Rate, PanAnim and Pan, GainAnim and Gain. Each pair
        /// holds adjacent slots in this order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound Phase([In()] double phaseAmt_0);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound RateAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber pitchShift_0);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound Rate([In()] double pitchShift_0);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound PanAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber panAmt_0);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound Pan([In()] double panAmt_0);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound GainAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber gainAmt_0);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound Gain([In()] double gainAmt_0);

        /// <summary>
        /// Loop is the last declared slot. Any later slot on the native object stays unreachable
        /// until it is declared after this one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DirectAnimation.DASound Loop();
    }
}

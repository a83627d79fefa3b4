/*
 * Declares the managed view of a COM ActiveX form: three enums, a dual interface with a Font
 * property, an IDispatch event interface, delegates for its eight events, a sink class that
 * forwards each incoming event to an optional delegate, and a creatable class that ties them
 * together. The COM runtime supplies every method and event body on IVIForm and VIFormClass, so
 * managed code here only declares signatures. Events travel from the COM object through
 * IVIFormEvents, matched by dispatch ID, into IVIFormEvents_SinkHelper, which calls whichever
 * delegate field is set.
 */
namespace VIActiveXForm {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Members are fixed integers, and a value crossing to or from COM travels only as its number,
    /// so renumbering a member would change its meaning on the other side.
    /// </summary>
    [Guid("A8B5861F-68D3-42FB-8BEE-1995A128916B")]
    public enum TxActiveFormBorderStyle {
        
        afbNone = 0,
        
        afbSingle = 1,
        
        afbSunken = 2,
        
        afbRaised = 3,
    }
    
    [Guid("A40A3217-0499-4D98-AA2E-49FC9BF20E06")]
    public enum TxMouseButton {
        
        mbLeft = 0,
        
        mbRight = 1,
        
        mbMiddle = 2,
    }
    
    [Guid("0B0ACC58-D222-4CC0-B2DF-2DCECDECF4F6")]
    public enum TxPrintScale {
        
        poNone = 0,
        
        poProportional = 1,
        
        poPrintToFit = 2,
    }
    
    /// <summary>
    /// FDual lets callers bind either through IDispatch or through the vtable, and for the vtable
    /// path the method order here must match the COM interface order.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("54343021-CFB8-4FBF-8CF2-35752B72B28D")]
    [ComImport()]
    public interface IVIForm {
        
        /// <summary>
        /// DispId -512 is the standard OLE dispatch ID for a Font property. get_, let_ and set_
        /// share it because they are the read, the by-value write and the by-reference write of one
        /// property.
        /// </summary>
        [DispId(-512)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [return: ComAliasName("stdole.IFontDisp")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        stdole.IFontDisp get_Font();
        
        [DispId(-512)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        void let_Font([In()] [MarshalAs(UnmanagedType.Interface)] [ComAliasName("stdole.IFontDisp")] stdole.IFontDisp Value);
        
        /// <summary>
        /// set_ takes the font by ref, matching a COM put-by-reference, while let_ passes it by
        /// value.
        /// </summary>
        [DispId(-512)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        void set_Font([In()] [MarshalAs(UnmanagedType.Interface)] [ComAliasName("stdole.IFontDisp")] ref stdole.IFontDisp Value);
    }
    
    /// <summary>
    /// ComVisible(false) keeps these handler types out of any type library exported for COM, so
    /// they serve only managed subscribers.
    /// </summary>
    [ComVisible(false)]
    public delegate void IVIFormEvents_OnPaintEventHandler();
    
    [ComVisible(false)]
    public delegate void IVIFormEvents_OnKeyPressEventHandler([In()] [Out()] ref short Key);
    
    [ComVisible(false)]
    public delegate void IVIFormEvents_OnDeactivateEventHandler();
    
    [ComVisible(false)]
    public delegate void IVIFormEvents_OnDestroyEventHandler();
    
    [ComVisible(false)]
    public delegate void IVIFormEvents_OnDblClickEventHandler();
    
    [ComVisible(false)]
    public delegate void IVIFormEvents_OnCreateEventHandler();
    
    [ComVisible(false)]
    public delegate void IVIFormEvents_OnClickEventHandler();
    
    [ComVisible(false)]
    public delegate void IVIFormEvents_OnActivateEventHandler();
    
    /// <summary>
    /// ClassInterface None means COM sees this object only through IVIFormEvents, so incoming calls
    /// land on the methods below by dispatch ID.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IVIFormEvents_SinkHelper : IVIFormEvents {
        
        public IVIFormEvents_OnPaintEventHandler m_OnPaintDelegate;
        
        public IVIFormEvents_OnKeyPressEventHandler m_OnKeyPressDelegate;
        
        public IVIFormEvents_OnDeactivateEventHandler m_OnDeactivateDelegate;
        
        public IVIFormEvents_OnDestroyEventHandler m_OnDestroyDelegate;
        
        public IVIFormEvents_OnDblClickEventHandler m_OnDblClickDelegate;
        
        public IVIFormEvents_OnCreateEventHandler m_OnCreateDelegate;
        
        public IVIFormEvents_OnClickEventHandler m_OnClickDelegate;
        
        public IVIFormEvents_OnActivateEventHandler m_OnActivateDelegate;
        
        public int m_dwCookie;
        
        /// <summary>
        /// Each forwarder checks its delegate first. With no subscriber the field is null, and
        /// invoking it would throw a NullReferenceException back into the COM caller.
        /// </summary>
        public void OnPaint() {
            if ((this.m_OnPaintDelegate != null)) {
                this.m_OnPaintDelegate();
            }
        }
        
        /// <summary>
        /// Key is passed by ref, so a handler that changes it, for example from 65 to 0, hands the
        /// new value back to the COM caller. With no handler, the value returns unchanged.
        /// </summary>
        public void OnKeyPress(ref short key) {
            if ((this.m_OnKeyPressDelegate != null)) {
                this.m_OnKeyPressDelegate(ref key);
            }
        }
        
        public void OnDeactivate() {
            if ((this.m_OnDeactivateDelegate != null)) {
                this.m_OnDeactivateDelegate();
            }
        }
        
        public void OnDestroy() {
            if ((this.m_OnDestroyDelegate != null)) {
                this.m_OnDestroyDelegate();
            }
        }
        
        public void OnDblClick() {
            if ((this.m_OnDblClickDelegate != null)) {
                this.m_OnDblClickDelegate();
            }
        }
        
        public void OnCreate() {
            if ((this.m_OnCreateDelegate != null)) {
                this.m_OnCreateDelegate();
            }
        }
        
        public void OnClick() {
            if ((this.m_OnClickDelegate != null)) {
                this.m_OnClickDelegate();
            }
        }
        
        public void OnActivate() {
            if ((this.m_OnActivateDelegate != null)) {
                this.m_OnActivateDelegate();
            }
        }
        
        /// <summary>
        /// The constructor is internal, so only this assembly can create sinks. Every delegate
        /// starts null, which makes all eight events no-ops until a field is assigned, and the
        /// integer field starts at 0.
        /// </summary>
        internal IVIFormEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnPaintDelegate = null;
            this.m_OnKeyPressDelegate = null;
            this.m_OnDeactivateDelegate = null;
            this.m_OnDestroyDelegate = null;
            this.m_OnDblClickDelegate = null;
            this.m_OnCreateDelegate = null;
            this.m_OnClickDelegate = null;
            this.m_OnActivateDelegate = null;
        }
    }
    
    /// <summary>
    /// The interface is IDispatch-only, so calls arrive by DispId rather than by slot order. The
    /// IDs here (1, 2, 3, 5, 6, 7, 11, 16) must match what the COM object fires, and gaps between
    /// them are allowed.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("840721DD-7FC5-42DF-A9D2-B2232829FE65")]
    [ComImport()]
    public interface IVIFormEvents {
        
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void OnActivate();
        
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void OnClick();
        
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void OnCreate();
        
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void OnDblClick();
        
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void OnDestroy();
        
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void OnDeactivate();
        
        /// <summary>
        /// The [In][Out] ref marshals Key in both directions, so a sink's change reaches the COM
        /// caller.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void OnKeyPress([In()] [Out()] ref short Key);
        
        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig()]
        void OnPaint();
    }
    
    /// <summary>
    /// ComImport with this Guid means that constructing VIFormClass asks COM to create the object
    /// with that class ID. ComSourceInterfaces names IVIFormEvents as its outgoing event interface,
    /// and the double null ends that list.
    /// </summary>
    [Guid("FAEFC920-F93A-455E-BD86-87ADFA81D9CC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    [ComSourceInterfaces("VIActiveXForm.IVIFormEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public class VIFormClass : IVIForm, VIForm, IVIFormEvents_Event {
        
        /// <summary>
        /// Because the method is extern with InternalCall and the Runtime code type, the runtime
        /// routes each call to the COM object and there is no managed body.
        /// </summary>
        [DispId(-512)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [return: ComAliasName("stdole.IFontDisp")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern stdole.IFontDisp get_Font();
        
        [DispId(-512)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void let_Font([In()] [MarshalAs(UnmanagedType.Interface)] [ComAliasName("stdole.IFontDisp")] stdole.IFontDisp Value);
        
        [DispId(-512)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_Font([In()] [MarshalAs(UnmanagedType.Interface)] [ComAliasName("stdole.IFontDisp")] ref stdole.IFontDisp Value);
        /// <summary>
        /// Adding or removing a handler is also provided by the runtime, which hooks the managed
        /// delegate to the object's IVIFormEvents connection.
        /// </summary>
        public virtual extern event IVIFormEvents_OnActivateEventHandler OnActivate;
        public virtual extern event IVIFormEvents_OnClickEventHandler OnClick;
        public virtual extern event IVIFormEvents_OnCreateEventHandler OnCreate;
        public virtual extern event IVIFormEvents_OnDblClickEventHandler OnDblClick;
        public virtual extern event IVIFormEvents_OnDestroyEventHandler OnDestroy;
        public virtual extern event IVIFormEvents_OnDeactivateEventHandler OnDeactivate;
        public virtual extern event IVIFormEvents_OnKeyPressEventHandler OnKeyPress;
        public virtual extern event IVIFormEvents_OnPaintEventHandler OnPaint;
    }
}

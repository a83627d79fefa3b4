/*
 * Declares the managed side of a set of COM controls: three sink-helper classes that implement
 * event interfaces and carry a connection cookie, and three ComImport coclasses. The coclasses'
 * extern methods have no managed body, so the runtime forwards each call to the COM object
 * registered under the class Guid and picks the method by its DispId. Each coclass also implements
 * a matching _Event interface, which is how managed code subscribes to that control's events.
 */
namespace LDVPCTLSLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DLDVPFtpBbsConfigEvents_SinkHelper : _DLDVPFtpBbsConfigEvents {
        
        /// <summary>
        /// Connection cookie that starts at 0. It is public so the code that connects this sink to
        /// a control can store the value identifying that connection.
        /// </summary>
        public int m_dwCookie;
        
        internal _DLDVPFtpBbsConfigEvents_SinkHelper() {
            m_dwCookie = 0;
        }
    }
    
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DLDVPExtensionsEvents_SinkHelper : _DLDVPExtensionsEvents {
        
        public int m_dwCookie;
        
        internal _DLDVPExtensionsEvents_SinkHelper() {
            m_dwCookie = 0;
        }
    }
    
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DLDVPUpdateManagerEvents_SinkHelper : _DLDVPUpdateManagerEvents {
        
        public int m_dwCookie;
        
        internal _DLDVPUpdateManagerEvents_SinkHelper() {
            m_dwCookie = 0;
        }
    }
}

namespace LDVPCTLSLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// ComSourceInterfaces takes a null-separated list of event interface names ending in a double
    /// null. Here it names a single source interface, whose events reach managed code through
    /// _DLDVPActionsEvents_Event.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("4128E694-4BB9-11D1-8190-00A0C95C0756")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("LDVPCTLSLib._DLDVPActionsEvents\0\0")]
    public class LDVPActionsClass : _DLDVPActions, LDVPActions, _DLDVPActionsEvents_Event {
        
        /// <summary>
        /// InternalCall with the Runtime code type means there is no managed body, and the call
        /// goes to the COM object under DispId 2. The argument is marshaled as a raw IUnknown
        /// pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        public virtual extern bool Load([MarshalAs(UnmanagedType.IUnknown)] object iUnk);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        public virtual extern bool Store([MarshalAs(UnmanagedType.IUnknown)] object iUnk);
        
        /// <summary>
        /// DispId -552 is the standard OLE dispatch ID for showing a control's about box, and each
        /// coclass here uses it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();
    }
    
    /// <summary>
    /// Of the three coclasses, only this one carries FLicensed, so creating the COM class requires
    /// a license.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    [Guid("921BD9FB-4963-11D1-818D-00A0C95C0756")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("LDVPCTLSLib._DLDVPEditEvents\0\0")]
    public class LDVPEditClass : _DLDVPEdit, LDVPEdit, _DLDVPEditEvents_Event {
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(18)]
        public virtual extern void LimitText(int nChars);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(19)]
        public virtual extern void SetSel(int nStart, int nEnd, bool bNoScroll);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        public virtual extern void ReplaceSel([MarshalAs(UnmanagedType.BStr)] string szNewText, bool bCanUndo);
        
        /// <summary>
        /// Both arguments are passed by reference so the control can write the selection's start
        /// and end back into the caller's variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(21)]
        public virtual extern void GetSel(ref int nStart, ref int nEnd);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();
    }
    
    /// <summary>
    /// Its events arrive through _DLDVPExtensionsEvents, the interface that
    /// _DLDVPExtensionsEvents_SinkHelper above implements.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("C859248A-513E-11D1-8194-00A0C95C0756")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("LDVPCTLSLib._DLDVPExtensionsEvents\0\0")]
    public class LDVPExtensionsClass : _DLDVPExtensions, LDVPExtensions, _DLDVPExtensionsEvents_Event {
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        public virtual extern bool ShowExtensionsDlg();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        public virtual extern bool ShowTypesDlg();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();
    }
}

/*
 * Declares two COM interfaces that managed code uses to write and read the fields of call-message
 * sub-blocks held by a native object, and contains no logic of its own. Each field has a Set/Get
 * pair: the setter passes values in, and the getter hands them back through out parameters and a
 * converted return value. Every method is an InternalCall on a ComImport, IUnknown-based
 * interface. The runtime therefore calls straight through the native vtable and turns a failing
 * HRESULT into an exception. A caller reaches either interface by casting the runtime-callable
 * wrapper, which issues QueryInterface with that interface's Guid.
 */
namespace BradeVio
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the IID passed to QueryInterface, so it must match the native interface exactly,
    /// or the cast throws InvalidCastException. With InterfaceIsIUnknown, methods take vtable slots
    /// in declaration order after the three IUnknown slots. Adding, removing or reordering a member
    /// moves every later call onto the wrong native function. FOleAutomation marks the interface as
    /// using only Automation-compatible types.
    /// </summary>
    [ComImport, Guid("3BBE7D09-2BFB-483E-8F03-3EC8E574D8E3"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), TypeLibType(TypeLibTypeFlags.FOleAutomation)]
    public interface ICommonSubBlocks
    {
        /// <summary>
        /// FHidden only hides the method from type-library browsers, and it stays callable. The
        /// Array crosses as a SAFEARRAY. Because the ref parameter is marked [In], changes made
        /// natively are not copied back to the caller's array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetAlertingInfo([In] ref Array psaAlertInfo, [In] byte byOptAI);
        /// <summary>
        /// Without PreserveSig the native method returns an HRESULT, and both results here are out
        /// parameters, so the managed method returns void. The native side allocates the SAFEARRAY,
        /// and the marshaler converts it into a managed Array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetAlertingInfo(out Array psaAlertInfo, out byte pbyOptAI);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetCause([In] CauseSender CauSender, [In] CelSystemType CelType, [In] Cause MesCause);
        /// <summary>
        /// The managed return value is the native method's trailing [out, retval] parameter, so the
        /// native order is CauseSender*, CelSystemType*, Cause*. Swapping the out parameters
        /// changes which pointer receives which value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        Cause GetCause(out CauseSender pCauSender, out CelSystemType pCelType);
        /// <summary>
        /// The full-address setters in both interfaces take plan, type of address, presentation and
        /// screening indicators, then the number. The enums cross as their underlying integers, and
        /// a null string crosses as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDestAddress([In] NumberingPlan NumPlan, [In] TypeOfAddress AddressType, [In] PresIndicator PresInd, [In] ScreenIndicator ScreenInd, [In, MarshalAs(UnmanagedType.BStr)] string BSTRDestAddress);
        /// <summary>
        /// The BSTR returned natively is copied into a managed string by the marshaler, which then
        /// frees it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetDestAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        /// <summary>
        /// Pre- and post-address setters pass an array with a byte companion plus a string. The
        /// matching getters return the string as the retval and the other two through out
        /// parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDestPostAddress([In] ref Array psaAAInfo, [In] byte byOptAAI, [In, MarshalAs(UnmanagedType.BStr)] string BSTRPostAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetDestPostAddress(out Array psaAAInfo, out byte pbyOptAAI);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDestPreAddress([In] ref Array psaAAInfo, [In] byte byOptAAI, [In, MarshalAs(UnmanagedType.BStr)] string BSTRPreAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetDestPreAddress(out Array psaAAInfo, out byte pbyOptAAI);
        /// <summary>
        /// Sub-address setters take only the string, without plan or indicator enums.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDestSubAddress([In, MarshalAs(UnmanagedType.BStr)] string BSTRDestSubAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetDestSubAddress();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDTMFDigit([In, MarshalAs(UnmanagedType.BStr)] string BSTRDTMFDigit);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetDTMFDigit();
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetDTMFStatus([In] DTMFStatus DTMFStat);
        /// <summary>
        /// DTMFStatus comes back as the retval, so the native method receives a single DTMFStatus*
        /// parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        DTMFStatus GetDTMFStatus();
        /// <summary>
        /// All DTMF values cross as BSTRs, and no length or character checks happen on the managed
        /// side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDTMFString([In, MarshalAs(UnmanagedType.BStr)] string BSTRDTMFString);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetDTMFString();
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetDTMFTone([In, MarshalAs(UnmanagedType.BStr)] string BSTRDTMFTone);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetDTMFTone();
        /// <summary>
        /// Unlike the address setters, this takes a 32-bit OperCode first and no presentation or
        /// screening indicators. The getter returns the same three values through out parameters
        /// and the number as the retval.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetEmergencyNumber([In] int OperCode, [In] NumberingPlan NumPlan, [In] TypeOfAddress AddressType, [In, MarshalAs(UnmanagedType.BStr)] string BSTREmergencyNumber);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.BStr)]
        string GetEmergencyNumber(out int pOperCode, out NumberingPlan pNumPlan, out TypeOfAddress pAddressType);
        /// <summary>
        /// The enum comes last in the setter and is the retval of the getter, so GetMode's native
        /// signature is SAFEARRAY**, BYTE*, CallMode*.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetMode([In] ref Array psaModeInfo, [In] byte byOptMI, [In] CallMode Mode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        CallMode GetMode(out Array psaModeInfo, out byte pbyOptMI);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetOperation([In] ref Array psaOperInfo, [In] byte byOptOI, [In] Operation Oper);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        Operation GetOperation(out Array psaOperInfo, out byte pbyOptOI);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetOrigAddress([In] NumberingPlan NumPlan, [In] TypeOfAddress AddressType, [In] PresIndicator PresInd, [In] ScreenIndicator ScreenInd, [In, MarshalAs(UnmanagedType.BStr)] string BSTROrigAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetOrigAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        /// <summary>
        /// byNumType and byNumGroup are raw bytes rather than enums, so any value from 0 to 255
        /// passes with no managed range check.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetOrigInfo([In] PresIndicator PresInd, [In] ScreenIndicator ScreenInd, [In] AddressSource NumSource, [In] byte byNumType, [In] byte byNumGroup, [In, MarshalAs(UnmanagedType.BStr)] string BSTRName);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetOrigInfo(out PresIndicator pPresInd, out ScreenIndicator pScreenInd, out AddressSource pNumSource, out byte pbyNumType, out byte pbyNumGroup);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetOrigSubAddress([In, MarshalAs(UnmanagedType.BStr)] string BSTROrigSubAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetOrigSubAddress();
        /// <summary>
        /// Property is placed last here and becomes the retval of GetPropertyInfo, so both methods
        /// list their values in the same relative order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetPropertyInfo([In] PropertyValue PropValue, [In] CallMode Mode, [In] Property Prop);
        [MethodImpl(MethodImplOptions.InternalCall)]
        Property GetPropertyInfo(out PropertyValue pPropValue, out CallMode pMode);
        /// <summary>
        /// Two independent arrays, each followed by its own byte. The getter returns all four in
        /// the same positions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetReleaseInfo([In] ref Array psaAllowAction, [In] byte byOptAA, [In] ref Array psaRelnfo, [In] byte byOptRI);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetReleaseInfo(out Array psaAllowAction, out byte pbyOptAA, out Array psaRelnfo, out byte pbyOptRI);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetStatus([In] CallStatus Status);
        /// <summary>
        /// CallStatus is the only result, returned as the retval.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        CallStatus GetStatus();
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetStatusInfo();
        /// <summary>
        /// The status is the retval. Mode, the mode array and its byte arrive through out
        /// parameters, in that native order ahead of the retval pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        CallStatus GetStatusInfo(out CallMode pMode, out Array psaModeInfo, out byte plOptMI);
    }

    /// <summary>
    /// This interface has its own IID and its own vtable, independent of ICommonSubBlocks. Its
    /// slots also follow declaration order, and its methods are reached only through a cast to this
    /// interface.
    /// </summary>
    [ComImport, Guid("F871D7AF-F3C1-4AD2-BE0A-B8B8743B0DCE"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), TypeLibType(TypeLibTypeFlags.FOleAutomation)]
    public interface IGSMSubBlocks
    {
        /// <summary>
        /// Same five-part address shape as the destination address in ICommonSubBlocks, stored
        /// under a separate native slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetGSMAddressOfB([In] NumberingPlan NumPlan, [In] TypeOfAddress AddressType, [In] PresIndicator PresInd, [In] ScreenIndicator ScreenInd, [In, MarshalAs(UnmanagedType.BStr)] string BSTRAddressB);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetGSMAddressOfB(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMAlertPattern([In] GSMAlertPattern GSMAlertPat);
        [MethodImpl(MethodImplOptions.InternalCall)]
        GSMAlertPattern GetGSMAlertPattern();
        /// <summary>
        /// The bool parameters use COM's default VARIANT_BOOL marshaling, so true crosses as -1 in
        /// 16 bits and false as 0. Adding MarshalAs(UnmanagedType.Bool) would change the native
        /// width to 32 bits. The trailing array is passed [In] by reference and is not copied back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMCallInfo([In] byte byTypeOfAddr, [In] bool bDiverted, [In] byte byNumberType, [In] bool bMTCall, [In] byte byCallerGroup, [In, MarshalAs(UnmanagedType.BStr)] string BSTRDTMFNumber, [In] PresIndicator PresInd, [In] ref Array psaBC);
        /// <summary>
        /// The out string carries MarshalAs BStr, so the native side allocates the BSTR and the
        /// marshaler frees it after copying. Out parameter positions mirror the setter's argument
        /// order exactly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetGSMCallInfo(out byte pbyTypeOfAddr, out bool pbDiverted, out byte pbyNumberType, out bool pbMTCall, out byte pbyCallerGroup, [MarshalAs(UnmanagedType.BStr)] out string pBSTRDTMFNumber, out PresIndicator pPresInd, out Array psaBC);
        /// <summary>
        /// byCCBSIndex is a byte, limited to 0 through 255. The getter returns the MMIBS code as
        /// the retval and the index through an out parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMCCBSInfo([In] byte byCCBSIndex, [In] GSMMMIBSCode MMIBSCode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        GSMMMIBSCode GetGSMCCBSInfo(out byte pbyCCBSIndex);
        /// <summary>
        /// nCUGIndex is a signed 16-bit value, from -32768 to 32767. GetGSMCUGInfo returns it as
        /// the retval, with the two enums as out parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMCUGInfo([In] GSMPrefCUG GSMPrefCUG, [In] GSMCUGOutAcc GSMCUGOut, [In] short nCUGIndex);
        [MethodImpl(MethodImplOptions.InternalCall)]
        short GetGSMCUGInfo(out GSMPrefCUG pGSMPrefCUG, out GSMCUGOutAcc pGSMCUGOut);
        /// <summary>
        /// The single enum crosses as its underlying integer, and the getter returns it as the
        /// retval.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMDataCHInfo([In] GSMTCHValue GSMTCHValue);
        [MethodImpl(MethodImplOptions.InternalCall)]
        GSMTCHValue GetGSMDataCHInfo();
        /// <summary>
        /// Deflection address, using the same plan, type, presentation and screening arguments as
        /// the other full-address setters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetGSMDeflAddress([In] NumberingPlan NumPlan, [In] TypeOfAddress AddressType, [In] PresIndicator PresInd, [In] ScreenIndicator ScreenInd, [In, MarshalAs(UnmanagedType.BStr)] string BSTRDefAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetGSMDeflAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetGSMDeflSubAddress([In, MarshalAs(UnmanagedType.BStr)] string BSTRDefSubAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetGSMDeflSubAddress();
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMDiagnostics([In] GSMCondition GSMCondition);
        [MethodImpl(MethodImplOptions.InternalCall)]
        GSMCondition GetGSMDiagnostics();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetGSMNewDestAddress([In] NumberingPlan NumPlan, [In] TypeOfAddress AddressType, [In] PresIndicator PresInd, [In] ScreenIndicator ScreenInd, [In, MarshalAs(UnmanagedType.BStr)] string BSTRNewAddress);
        /// <summary>
        /// Getter paired with SetGSMNewDestAddress, with the same four enums as out parameters and
        /// the number as the returned BSTR. Binding is by vtable slot, so renaming the managed
        /// method would not change which native function runs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetGSMewDestAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMNotify([In] GSMNotifyInd GSMNotiInd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        GSMNotifyInd GetGSMNotify();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetGSMRedirAddress([In] NumberingPlan NumPlan, [In] TypeOfAddress AddressType, [In] PresIndicator PresInd, [In] ScreenIndicator ScreenInd, [In, MarshalAs(UnmanagedType.BStr)] string BSTRRedirAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetGSMRedirAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetGSMRedirSubAddress([In, MarshalAs(UnmanagedType.BStr)] string BSTRRedirSubAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetGSMRedirSubAddress();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetGSMRemAddress([In] NumberingPlan NumPlan, [In] TypeOfAddress AddressType, [In] PresIndicator PresInd, [In] ScreenIndicator ScreenInd, [In, MarshalAs(UnmanagedType.BStr)] string BSTRRemoteAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetGSMRemAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetGSMRemSubAddress([In, MarshalAs(UnmanagedType.BStr)] string BSTRRemSubAddress);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetGSMRemSubAddress();
        /// <summary>
        /// Supplementary-service codes and diagnostics cross as single enums, and each getter
        /// returns its enum as the retval.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMSSCode([In] GSMMMISSCode GSMSSMMICode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        GSMMMISSCode GetGSMSSCode();
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMSSDiagnostics([In] GSMSSDiagnostics GSMSSDiag);
        [MethodImpl(MethodImplOptions.InternalCall)]
        GSMSSDiagnostics GetGSMSSDiagnostics();
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMSSECTInd([In] GSMSSECTIndicator GSMSSECTInd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        GSMSSECTIndicator GetGSMSSECTInd();
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMSSHoldInd([In] GSMSSHoldIndicator GSMSSHoldInd);
        [MethodImpl(MethodImplOptions.InternalCall)]
        GSMSSHoldIndicator GetGSMSSHoldInd();
        /// <summary>
        /// The SS indicator, notify and status fields each travel as an array plus a byte. The
        /// getters return both through out parameters, so the native result is only the HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMSSIndicator([In] ref Array psaGSMSSIndic, [In] byte byOptSSI);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetGSMSSIndicator(out Array psaGSMSSIndic, out byte pbyOptSSI);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMSSNotify([In] ref Array psaGSMSSNotif, [In] byte OptSSN);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetGSMSSNotify(out Array psaGSMSSNotif, out byte pOptSSN);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void SetGSMSSStatus([In] ref Array psaGSMSSStatus, [In] byte byOptSSS);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetGSMSSStatus(out Array psaGSMSSStatus, out byte pOptSSS);
        /// <summary>
        /// Sub-address of B, passed as a BSTR only, separate from the full address set by
        /// SetGSMAddressOfB.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetGSMSubAddressOfB([In, MarshalAs(UnmanagedType.BStr)] string BSTRSubAddressB);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetGSMSubAddressOfB();
        /// <summary>
        /// User-to-user information crosses as a BSTR. A null string reaches the native side as a
        /// null BSTR, not as an empty one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetGSMUtoUInfo([In, MarshalAs(UnmanagedType.BStr)] string BSTRUtoUInfo);
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string GetGSMUtoUInfo();
    }
}

/*
 * Gives managed code a COM call-item object. ComImport with the Guid lets `new CallItemClass()`
 * activate the COM class with that CLSID. Every member is an extern InternalCall method, so the
 * runtime forwards each call through one of the five implemented interfaces to the native object,
 * and no managed state or body exists. Values cross the boundary by interop marshaling: strings as
 * BSTR, System.Array as SAFEARRAY, enums as their underlying integers and bool as VARIANT_BOOL.
 * Every Set method has a Get partner; apart from SetStatusInfo, each getter yields the same fields
 * in order and returns the setter's last value. Failing HRESULTs become exceptions, since no
 * member uses PreserveSig.
 */
#pragma warning disable 1591

namespace BradeVio {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Class CallItemClass
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("D67068F7-EF65-44DB-A589-14C874AD438A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public class CallItemClass : ICallItem, CallItem, ICommonSubBlocks, IGSMSubBlocks, ITDMASubBlocks {
        
        /// <summary>
        /// The native SAFEARRAY is turned into a managed System.Array on return, and the native
        /// side decides its element type at run time. Callers should read elements through the
        /// Array API, or check each element before casting, rather than assume a fixed type. An
        /// empty list arrives as a zero-length array only if the native side returns one, so check
        /// for null as well.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern System.Array GetSubBlockList();
        
        /// <summary>
        /// The SubBlockType enum goes across as its underlying integer; ComAliasName only records
        /// the type-library name and does not change marshaling. The result is a raw IUnknown
        /// wrapped as object. Casting it to an interface makes the runtime call QueryInterface, and
        /// an unsupported interface raises InvalidCastException at the cast, not here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        public virtual extern object QuerySubBlockIF([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.SubBlockType")] SubBlockType BlockType);
        
        /// <summary>
        /// The array goes by reference as a SAFEARRAY, followed by a separate byte. GetAlertingInfo
        /// hands back the same two values in the same order, so anything that copies alerting data
        /// between items has to move the array and its byte together.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetAlertingInfo([System.Runtime.InteropServices.InAttribute()] ref System.Array psaAlertInfo, [System.Runtime.InteropServices.InAttribute()] byte byOptAI);
        
        /// <summary>
        /// Returns void, so both values come only through out parameters. The out SAFEARRAY is
        /// rebuilt as a managed Array when the call returns. Because C# requires out arguments, the
        /// caller needs a variable for the byte even when it only wants the array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetAlertingInfo(out System.Array psaAlertInfo, out byte pbyOptAI);
        
        /// <summary>
        /// Takes a CauseSender, a CelSystemType and then the Cause. The getter returns the last of
        /// these and gives the first two through out parameters. Most getters in this class follow
        /// that shape, which makes the return value easy to misread as the only result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetCause([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.CauseSender")] CauseSender CauSender, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.CelSystemType")] CelSystemType CelType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.Cause")] Cause MesCause);
        
        /// <summary>
        /// Mirrors SetCause's order: GetCause(out s, out t) returns the Cause, with s and t filling
        /// the first two slots. Enums pass as raw integers, so a native value with no named member
        /// arrives as that number cast to the enum instead of failing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern Cause GetCause(out CauseSender pCauSender, out CelSystemType pCelType);
        
        /// <summary>
        /// Takes the five-field address shape: numbering plan, type of address, presentation
        /// indicator, screening indicator, then the number as a BSTR. SetOrigAddress and the GSM
        /// address setters take the same shape, so an argument list can be reused between them but
        /// also mixed up without a compile error. A null string marshals as a null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetDestAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.NumberingPlan")] NumberingPlan NumPlan, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.TypeOfAddress")] TypeOfAddress AddressType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.PresIndicator")] PresIndicator PresInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.ScreenIndicator")] ScreenIndicator ScreenInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRDestAddress);
        
        /// <summary>
        /// Returns the number string and fills the four qualifiers through out parameters, in
        /// setter order. The marshaler converts the returned BSTR to a managed string and frees the
        /// native copy, so the caller owns nothing to release.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDestAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        
        /// <summary>
        /// Takes an array and byte pair plus a BSTR, in that order. Its getter returns the string
        /// and gives back the array and byte through out parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetDestPostAddress([System.Runtime.InteropServices.InAttribute()] ref System.Array psaAAInfo, [System.Runtime.InteropServices.InAttribute()] byte byOptAAI, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRPostAddress);
        
        /// <summary>
        /// The returned string is the setter's third argument, and the out array and byte are its
        /// first two. A native failure throws before any out value can be read.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDestPostAddress(out System.Array psaAAInfo, out byte pbyOptAAI);
        
        /// <summary>
        /// Has exactly the same parameter types as SetDestPostAddress. Calling one in place of the
        /// other compiles silently and writes to the other interface member, so check the name when
        /// editing call sites.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetDestPreAddress([System.Runtime.InteropServices.InAttribute()] ref System.Array psaAAInfo, [System.Runtime.InteropServices.InAttribute()] byte byOptAAI, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRPreAddress);
        
        /// <summary>
        /// Shares GetDestPostAddress's signature. Both outs are assigned by the marshaler even if
        /// the native side leaves them empty, which can mean a null Array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDestPreAddress(out System.Array psaAAInfo, out byte pbyOptAAI);
        
        /// <summary>
        /// Takes only a BSTR, with none of the plan, type or indicator qualifiers that
        /// SetDestAddress carries. Any formatting rule for the sub-address is enforced, if at all,
        /// on the native side, because nothing is checked in managed code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetDestSubAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRDestSubAddress);
        
        /// <summary>
        /// Has no parameters and returns the sub-address as a managed string converted from a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDestSubAddress();
        
        /// <summary>
        /// Takes a whole string, not a char, so nothing here limits it to one digit. Its signature
        /// is identical to SetDTMFString and SetDTMFTone, so the three can be swapped without a
        /// compile error.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetDTMFDigit([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRDTMFDigit);
        
        /// <summary>
        /// Returns a string, which may be empty or longer than one character depending on what the
        /// native object holds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDTMFDigit();
        
        /// <summary>
        /// The DTMFStatus value is sent as its underlying integer. No range check happens in
        /// managed code, so casting an arbitrary int to DTMFStatus reaches the native object
        /// unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetDTMFStatus([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.DTMFStatus")] DTMFStatus DTMFStat);
        
        /// <summary>
        /// Returns the status directly, with no out parameters. A value with no named DTMFStatus
        /// member comes back as a bare number.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern DTMFStatus GetDTMFStatus();
        
        /// <summary>
        /// Takes a BSTR with the same signature as the digit and tone setters. Only the method name
        /// decides which native member receives it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetDTMFString([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRDTMFString);
        
        /// <summary>
        /// Reads back the string through a BSTR that the marshaler frees after copying it into a
        /// managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDTMFString();
        
        /// <summary>
        /// Takes a string like the other DTMF text setters. Keep its arguments distinct from
        /// SetDTMFDigit and SetDTMFString when editing call sites.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetDTMFTone([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRDTMFTone);
        
        /// <summary>
        /// Returns the tone as a string. A null BSTR from the native side becomes a null managed
        /// string, so callers that concatenate or parse it should allow for null.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDTMFTone();
        
        /// <summary>
        /// Starts with a plain int operation code, then takes the numbering plan, type of address
        /// and number. Unlike the other address setters it takes no presentation or screening
        /// indicators. Its getter returns the number and gives back the other three, including the
        /// int, through out parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetEmergencyNumber([System.Runtime.InteropServices.InAttribute()] int OperCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.NumberingPlan")] NumberingPlan NumPlan, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.TypeOfAddress")] TypeOfAddress AddressType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTREmergencyNumber);
        
        /// <summary>
        /// FHidden (64) applies. The operation code comes back as a plain int, not an enum.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetEmergencyNumber(out int pOperCode, out NumberingPlan pNumPlan, out TypeOfAddress pAddressType);
        
        /// <summary>
        /// Takes an array and byte pair followed by a CallMode. The same CallMode type also appears
        /// in SetPropertyInfo and GetStatusInfo.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetMode([System.Runtime.InteropServices.InAttribute()] ref System.Array psaModeInfo, [System.Runtime.InteropServices.InAttribute()] byte byOptMI, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.CallMode")] CallMode Mode);
        
        /// <summary>
        /// Returns the CallMode, the setter's last argument, and gives back the array and byte
        /// through out parameters. GetStatusInfo returns the same trio alongside a CallStatus.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern CallMode GetMode(out System.Array psaModeInfo, out byte pbyOptMI);
        
        /// <summary>
        /// Has the same array, byte and enum layout as SetMode, but the enum is Operation. The
        /// array is passed by reference as a SAFEARRAY.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetOperation([System.Runtime.InteropServices.InAttribute()] ref System.Array psaOperInfo, [System.Runtime.InteropServices.InAttribute()] byte byOptOI, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.Operation")] Operation Oper);
        
        /// <summary>
        /// Returns the Operation and fills the array and byte. A failing native call throws a
        /// COMException or a mapped exception, and the out values should not be used.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern Operation GetOperation(out System.Array psaOperInfo, out byte pbyOptOI);
        
        /// <summary>
        /// Has the same five-field address shape as SetDestAddress. Argument order is plan, type,
        /// presentation, screening, number; swapping the two indicator enums does not compile
        /// because they are distinct types.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetOrigAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.NumberingPlan")] NumberingPlan NumPlan, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.TypeOfAddress")] TypeOfAddress AddressType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.PresIndicator")] PresIndicator PresInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.ScreenIndicator")] ScreenIndicator ScreenInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTROrigAddress);
        
        /// <summary>
        /// Returns the number string and gives back the four qualifiers through out parameters, in
        /// the same order as the setter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetOrigAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        
        /// <summary>
        /// Takes six values: presentation and screening indicators, an AddressSource, two raw bytes
        /// and a name string. The two bytes are untyped, so swapping byNumType and byNumGroup
        /// compiles. A value such as 256 must be cast, and an unchecked (byte)256 becomes 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetOrigInfo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.PresIndicator")] PresIndicator PresInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.ScreenIndicator")] ScreenIndicator ScreenInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.AddressSource")] AddressSource NumSource, [System.Runtime.InteropServices.InAttribute()] byte byNumType, [System.Runtime.InteropServices.InAttribute()] byte byNumGroup, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRName);
        
        /// <summary>
        /// Returns the name string and gives back the other five values through out parameters,
        /// keeping SetOrigInfo's order, with the two bytes in the fourth and fifth out slots.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetOrigInfo(out PresIndicator pPresInd, out ScreenIndicator pScreenInd, out AddressSource pNumSource, out byte pbyNumType, out byte pbyNumGroup);
        
        /// <summary>
        /// Takes only a BSTR, with no qualifiers. The signature matches the other sub-address
        /// setters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetOrigSubAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTROrigSubAddress);
        
        /// <summary>
        /// Returns the originating sub-address as a managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetOrigSubAddress();
        
        /// <summary>
        /// Takes the PropertyValue, then the CallMode, then the Property. The Property goes last
        /// and is the value the getter returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetPropertyInfo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.PropertyValue")] PropertyValue PropValue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.CallMode")] CallMode Mode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.Property")] Property Prop);
        
        /// <summary>
        /// Returns the Property and gives back the PropertyValue and CallMode through out
        /// parameters. So reading a property's value means using the out argument, not the return
        /// value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern Property GetPropertyInfo(out PropertyValue pPropValue, out CallMode pMode);
        
        /// <summary>
        /// Takes two array and byte pairs: psaAllowAction goes with byOptAA, and psaRelnfo goes
        /// with byOptRI. Both arrays have the same type and so do both bytes, so crossing the pairs
        /// compiles without error.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetReleaseInfo([System.Runtime.InteropServices.InAttribute()] ref System.Array psaAllowAction, [System.Runtime.InteropServices.InAttribute()] byte byOptAA, [System.Runtime.InteropServices.InAttribute()] ref System.Array psaRelnfo, [System.Runtime.InteropServices.InAttribute()] byte byOptRI);
        
        /// <summary>
        /// Returns void and fills all four out parameters in the setter's order: first array, its
        /// byte, second array, its byte.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetReleaseInfo(out System.Array psaAllowAction, out byte pbyOptAA, out System.Array psaRelnfo, out byte pbyOptRI);
        
        /// <summary>
        /// Sends a single CallStatus as its underlying integer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetStatus([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.CallStatus")] CallStatus Status);
        
        /// <summary>
        /// Returns the CallStatus alone. GetStatusInfo returns the same type along with mode data.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern CallStatus GetStatus();
        
        /// <summary>
        /// Unlike every other setter here, takes no arguments. Its effect is decided entirely on
        /// the native side, and this declaration cannot pass the mode or array that GetStatusInfo
        /// reports.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetStatusInfo();
        
        /// <summary>
        /// Returns a CallStatus plus a CallMode, an array and a byte, which together match the
        /// result types of GetStatus and GetMode. Its last parameter is spelled plOptMI but is
        /// still a byte.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern CallStatus GetStatusInfo(out CallMode pMode, out System.Array psaModeInfo, out byte plOptMI);
        
        /// <summary>
        /// Has the same five-field address shape as SetDestAddress, ending with the number as a
        /// BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGSMAddressOfB([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.NumberingPlan")] NumberingPlan NumPlan, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.TypeOfAddress")] TypeOfAddress AddressType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.PresIndicator")] PresIndicator PresInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.ScreenIndicator")] ScreenIndicator ScreenInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRAddressB);
        
        /// <summary>
        /// Returns the number and gives back the four qualifiers through out parameters, in setter
        /// order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGSMAddressOfB(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        
        /// <summary>
        /// Sends one GSMAlertPattern enum value as an integer, with no managed-side validation.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMAlertPattern([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMAlertPattern")] GSMAlertPattern GSMAlertPat);
        
        /// <summary>
        /// Returns the alert pattern directly, with no out parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern GSMAlertPattern GetGSMAlertPattern();
        
        /// <summary>
        /// Takes eight positional values: a byte, a bool, a byte, a bool, a byte, a string, a
        /// PresIndicator and an array passed by reference. The bools marshal as VARIANT_BOOL, so
        /// true arrives as -1 and false as 0. The three bytes can be swapped with each other
        /// without a compile error.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMCallInfo([System.Runtime.InteropServices.InAttribute()] byte byTypeOfAddr, [System.Runtime.InteropServices.InAttribute()] bool bDiverted, [System.Runtime.InteropServices.InAttribute()] byte byNumberType, [System.Runtime.InteropServices.InAttribute()] bool bMTCall, [System.Runtime.InteropServices.InAttribute()] byte byCallerGroup, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRDTMFNumber, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.PresIndicator")] PresIndicator PresInd, [System.Runtime.InteropServices.InAttribute()] ref System.Array psaBC);
        
        /// <summary>
        /// Returns void and fills all eight outs in the setter's order. The out string is marked
        /// BStr explicitly, and the last out is a SAFEARRAY rebuilt as a managed Array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetGSMCallInfo(out byte pbyTypeOfAddr, out bool pbDiverted, out byte pbyNumberType, out bool pbMTCall, out byte pbyCallerGroup, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBSTRDTMFNumber, out PresIndicator pPresInd, out System.Array psaBC);
        
        /// <summary>
        /// Takes a byte index, so the range is 0 to 255, followed by a GSMMMIBSCode enum.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMCCBSInfo([System.Runtime.InteropServices.InAttribute()] byte byCCBSIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMMMIBSCode")] GSMMMIBSCode MMIBSCode);
        
        /// <summary>
        /// Returns the GSMMMIBSCode, the setter's second argument, and gives back the byte index
        /// through an out parameter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern GSMMMIBSCode GetGSMCCBSInfo(out byte pbyCCBSIndex);
        
        /// <summary>
        /// The index is a signed 16-bit short, so its range is -32768 to 32767. The parameter
        /// GSMPrefCUG has the same name as its type, which is legal C#.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMCUGInfo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMPrefCUG")] GSMPrefCUG GSMPrefCUG, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMCUGOutAcc")] GSMCUGOutAcc GSMCUGOut, [System.Runtime.InteropServices.InAttribute()] short nCUGIndex);
        
        /// <summary>
        /// Returns the short index, the setter's last argument, and gives back both enums through
        /// out parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern short GetGSMCUGInfo(out GSMPrefCUG pGSMPrefCUG, out GSMCUGOutAcc pGSMCUGOut);
        
        /// <summary>
        /// Sends one GSMTCHValue enum. The parameter shares its type's name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMDataCHInfo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMTCHValue")] GSMTCHValue GSMTCHValue);
        
        /// <summary>
        /// Returns the GSMTCHValue directly, with no out parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern GSMTCHValue GetGSMDataCHInfo();
        
        /// <summary>
        /// Has the same five-field address shape, but the number parameter is named BSTRDefAddress.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGSMDeflAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.NumberingPlan")] NumberingPlan NumPlan, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.TypeOfAddress")] TypeOfAddress AddressType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.PresIndicator")] PresIndicator PresInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.ScreenIndicator")] ScreenIndicator ScreenInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRDefAddress);
        
        /// <summary>
        /// Returns the number and gives back the four qualifiers in setter order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGSMDeflAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        
        /// <summary>
        /// Takes only a BSTR, like the other sub-address setters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGSMDeflSubAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRDefSubAddress);
        
        /// <summary>
        /// Returns the sub-address string, with no qualifiers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGSMDeflSubAddress();
        
        /// <summary>
        /// Takes a GSMCondition. It is a different member and enum from SetGSMSSDiagnostics, so the
        /// two cannot be swapped by mistake.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMDiagnostics([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMCondition")] GSMCondition GSMCondition);
        
        /// <summary>
        /// Returns the GSMCondition directly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern GSMCondition GetGSMDiagnostics();
        
        /// <summary>
        /// Has the same five-field address shape, with the number in BSTRNewAddress.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGSMNewDestAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.NumberingPlan")] NumberingPlan NumPlan, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.TypeOfAddress")] TypeOfAddress AddressType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.PresIndicator")] PresIndicator PresInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.ScreenIndicator")] ScreenIndicator ScreenInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRNewAddress);
        
        /// <summary>
        /// Has the getter signature that matches SetGSMNewDestAddress, but its name is spelled
        /// GetGSMewDestAddress, so searches for the reader must use that exact spelling. It returns
        /// the number and fills four outs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGSMewDestAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        
        /// <summary>
        /// Takes a single GSMNotifyInd enum. SetGSMSSNotify instead takes an array and byte pair.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMNotify([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMNotifyInd")] GSMNotifyInd GSMNotiInd);
        
        /// <summary>
        /// Returns the GSMNotifyInd directly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern GSMNotifyInd GetGSMNotify();
        
        /// <summary>
        /// Has the same five-field address shape, ending with BSTRRedirAddress.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGSMRedirAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.NumberingPlan")] NumberingPlan NumPlan, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.TypeOfAddress")] TypeOfAddress AddressType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.PresIndicator")] PresIndicator PresInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.ScreenIndicator")] ScreenIndicator ScreenInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRRedirAddress);
        
        /// <summary>
        /// Returns the number and gives back the four qualifiers through out parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGSMRedirAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        
        /// <summary>
        /// Takes only a BSTR for the sub-address.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGSMRedirSubAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRRedirSubAddress);
        
        /// <summary>
        /// Returns the sub-address as a managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGSMRedirSubAddress();
        
        /// <summary>
        /// Has the same five-field address shape as the other address setters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGSMRemAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.NumberingPlan")] NumberingPlan NumPlan, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.TypeOfAddress")] TypeOfAddress AddressType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.PresIndicator")] PresIndicator PresInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.ScreenIndicator")] ScreenIndicator ScreenInd, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRRemoteAddress);
        
        /// <summary>
        /// Returns the number and gives back the plan, type and two indicators through out
        /// parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGSMRemAddress(out NumberingPlan pNumPlan, out TypeOfAddress pAddressType, out PresIndicator pPresInd, out ScreenIndicator pScreenInd);
        
        /// <summary>
        /// Takes only a BSTR, with no qualifiers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGSMRemSubAddress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRRemSubAddress);
        
        /// <summary>
        /// Returns the remote sub-address string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGSMRemSubAddress();
        
        /// <summary>
        /// Sends one GSMMMISSCode enum. The parameter name GSMSSMMICode orders its letters
        /// differently from the type name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMSSCode([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMMMISSCode")] GSMMMISSCode GSMSSMMICode);
        
        /// <summary>
        /// Returns the GSMMMISSCode directly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern GSMMMISSCode GetGSMSSCode();
        
        /// <summary>
        /// Takes a GSMSSDiagnostics enum, separate from GSMCondition.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMSSDiagnostics([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMSSDiagnostics")] GSMSSDiagnostics GSMSSDiag);
        
        /// <summary>
        /// Returns the GSMSSDiagnostics value directly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern GSMSSDiagnostics GetGSMSSDiagnostics();
        
        /// <summary>
        /// Sends one GSMSSECTIndicator enum as an integer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMSSECTInd([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMSSECTIndicator")] GSMSSECTIndicator GSMSSECTInd);
        
        /// <summary>
        /// Returns the GSMSSECTIndicator directly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern GSMSSECTIndicator GetGSMSSECTInd();
        
        /// <summary>
        /// Sends one GSMSSHoldIndicator enum as an integer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMSSHoldInd([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BradeVio.GSMSSHoldIndicator")] GSMSSHoldIndicator GSMSSHoldInd);
        
        /// <summary>
        /// Returns the GSMSSHoldIndicator directly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern GSMSSHoldIndicator GetGSMSSHoldInd();
        
        /// <summary>
        /// Takes an array passed by reference plus its byte. The layout matches SetGSMSSNotify and
        /// SetGSMSSStatus, so all three accept each other's arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMSSIndicator([System.Runtime.InteropServices.InAttribute()] ref System.Array psaGSMSSIndic, [System.Runtime.InteropServices.InAttribute()] byte byOptSSI);
        
        /// <summary>
        /// Returns void, with the array and byte both delivered through out parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetGSMSSIndicator(out System.Array psaGSMSSIndic, out byte pbyOptSSI);
        
        /// <summary>
        /// Has the same array and byte layout as SetGSMSSIndicator. Here the byte parameter is
        /// named OptSSN, without a type prefix.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMSSNotify([System.Runtime.InteropServices.InAttribute()] ref System.Array psaGSMSSNotif, [System.Runtime.InteropServices.InAttribute()] byte OptSSN);
        
        /// <summary>
        /// Fills the array and its byte through out parameters, in setter order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetGSMSSNotify(out System.Array psaGSMSSNotif, out byte pOptSSN);
        
        /// <summary>
        /// Has the same array and byte layout as the other two SS array setters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void SetGSMSSStatus([System.Runtime.InteropServices.InAttribute()] ref System.Array psaGSMSSStatus, [System.Runtime.InteropServices.InAttribute()] byte byOptSSS);
        
        /// <summary>
        /// Returns void and fills the array and byte. The byte out is named pOptSSS.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetGSMSSStatus(out System.Array psaGSMSSStatus, out byte pOptSSS);
        
        /// <summary>
        /// Takes only a BSTR for the sub-address.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGSMSubAddressOfB([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRSubAddressB);
        
        /// <summary>
        /// Returns the sub-address string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGSMSubAddressOfB();
        
        /// <summary>
        /// Takes the information as a single BSTR. Any binary content has to fit in a string,
        /// because no byte array is offered.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGSMUtoUInfo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRUtoUInfo);
        
        /// <summary>
        /// Returns that information as a managed string, converted from a BSTR that the marshaler
        /// frees.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetGSMUtoUInfo();
        
        /// <summary>
        /// The short [In] form is the same attribute as InAttribute. Two CPIValue parameters come
        /// first and can be swapped without a compile error. The bool marshals as VARIANT_BOOL (-1
        /// or 0), and the duration byte ranges from 0 to 255.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetTDMACallInfo([System.Runtime.InteropServices.In] CPIValue CPINumber, [System.Runtime.InteropServices.In] CPIValue CPIName, [System.Runtime.InteropServices.In] bool bNeSignalAvail, [System.Runtime.InteropServices.In] PitchValue PitchVal, [System.Runtime.InteropServices.In] Cadence CadenceVal, [System.Runtime.InteropServices.In] byte byDuration, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string BSTRDisplay);
        
        /// <summary>
        /// Returns void and fills all seven outs in setter order, ending with the display string
        /// marked explicitly as BStr.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetTDMACallInfo(out CPIValue pCPINumber, out CPIValue pCPIName, out bool pbNeSignalAvail, out PitchValue pPitchVal, out Cadence pCadenceVal, out byte pbyDuration, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBSTRDisplay);
    }
}
#pragma warning restore 1591

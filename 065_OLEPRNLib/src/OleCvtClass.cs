/*
 * Declares the creatable COM class that implements IOleCvt. It redeclares each member as an extern
 * virtual method with the same dispatch id and marshaling, so the runtime forwards calls straight
 * to the COM object. The three get_ methods return strings marshaled from BSTRs, and the page
 * hooks return nothing.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("65303443-AD66-11D1-9D65-00C04FC30DF6"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
    public class OleCvtClass : IOleCvt, OleCvt
    {
        /// <summary>
        /// piUnk is passed as a raw IUnknown, and both hooks keep the same dispatch ids as IOleCvt.
        /// </summary>
        [DispId(1610743808), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnStartPage([MarshalAs(UnmanagedType.IUnknown), In] object piUnk);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610743809)]
        public virtual extern void OnEndPage();
        /// <summary>
        /// Called as a method from C#, this is the getter for a parameterized COM property; its
        /// BSTR result becomes a string.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(2)]
        public virtual extern string get_EncodeUnicodeName([MarshalAs(UnmanagedType.BStr)] string bstrSrcName);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(3), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string get_DecodeUnicodeName([MarshalAs(UnmanagedType.BStr)] string bstrSrcName);
        /// <summary>
        /// The code page is a signed 32-bit integer, matching the interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(4), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string get_ToUnicode([MarshalAs(UnmanagedType.BStr)] string bstrString, int lCodePage);
    }
}

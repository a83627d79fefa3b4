/*
 * Describes one parameter through a read-only COM dual interface: its ParamTypeEnum type, name,
 * display text, required and visible flags, and a data value passed as a VARIANT. None of these
 * members sets a value; IPCHSEWrapperItem has its own AddParam and DelParam methods, both keyed by
 * parameter name.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("74932280-7AB6-4670-9704-128DEF4932EC"), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IPCHSEParamItem
    {
        /// <summary>
        /// ComAliasName records that the type library calls this type ParamTypeEnum, so the values
        /// returned here are passed straight through from the COM server.
        /// </summary>
        [DispId(0x8040300), ComAliasName("HelpServiceTypeLib.ParamTypeEnum")]
        ParamTypeEnum Type { [DispId(0x8040300), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: ComAliasName("HelpServiceTypeLib.ParamTypeEnum")] get; }

        [DispId(0x8040302)]
        string Display { [DispId(0x8040302), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        /// <summary>
        /// Name is declared after Display even though its DispId is lower; keep this order, because
        /// it sets the vtable slots.
        /// </summary>
        [DispId(0x8040301)]
        string Name { [DispId(0x8040301), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x8040303)]
        bool Required { [DispId(0x8040303), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x8040305)]
        bool Visible { [DispId(0x8040305), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x8040304)]
        object Data { [DispId(0x8040304), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Struct)] get; }
    }
}

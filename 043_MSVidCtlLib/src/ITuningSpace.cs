/*
 * Describes a COM tuning space, an object of named settings that also acts as a factory and an
 * enumerator. Its string properties travel as BSTRs. CreateTuneRequest produces ITuneRequest
 * objects, which in turn expose an ITuningSpace. Other members enumerate category GUIDs and device
 * monikers, or read and replace default component types and a default locator. Members are reached
 * by vtable slot or by DispId, so both the declaration order and the DispIds must stay as they
 * are.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [TypeLibType(((short)(4288)))]
    [Guid("061C6E30-E622-11D2-9493-00C04F72D980")]
    public interface ITuningSpace
    {
        
        [DispId(1)]
        string UniqueName
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(2)]
        string FriendlyName
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-only here, and the class identifier comes back as a string rather than as a
        /// System.Guid.
        /// </summary>
        [DispId(3)]
        string Clsid
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// The network type is exposed twice: as a BSTR through this property under DispId 4, and
        /// as a System.Guid through the get__NetworkType and set__NetworkType pair under DispId 5.
        /// </summary>
        [DispId(4)]
        string NetworkType
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// The Guid form is declared as a plain method pair rather than a property, so C# callers
        /// invoke get__NetworkType and set__NetworkType by name. This getter returns the Guid by
        /// value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [TypeLibFunc(((short)(65)))]
        [DispId(5)]
        System.Guid get__NetworkType();
        
        /// <summary>
        /// The Guid is passed by reference and marked In, so the native side receives its address
        /// to read from, and nothing is copied back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(5)]
        [TypeLibFunc(((short)(65)))]
        void set__NetworkType(
                        [In()] ref System.Guid NetworkTypeGuid);
        
        /// <summary>
        /// Each call asks the native space for a tune request. The result arrives as a COM
        /// interface pointer wrapped as an ITuneRequest.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ITuneRequest CreateTuneRequest();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        [TypeLibFunc(((short)(65)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        IEnumGUID EnumCategoryGUIDs();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        [TypeLibFunc(((short)(65)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        IEnumMoniker EnumDeviceMonikers();
        
        [DispId(9)]
        IComponentTypes DefaultPreferredComponentTypes
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        
        [DispId(10)]
        string FrequencyMapping
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(10)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(10)]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(11)]
        ILocator DefaultLocator
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(11)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(11)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743826)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ITuningSpace Clone();
    }
}

namespace VALLAVIK
{




    /// <summary>
    /// InterfaceType 2 makes this a dispatch-only interface, so the native side raises events
    /// through IDispatch::Invoke using the DispId values below; changing a DispId stops that event
    /// from arriving.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType((short)0x1000)]
    [System.Runtime.InteropServices.Guid("E205BEB9-692D-11D2-8D1B-006008319779")]
    [System.Runtime.InteropServices.InterfaceType((short)2)]
    public interface _IDdsTextEvents
    {
        //
        // Summary:
        //     Event generated when the text is changed by a user
        [System.Runtime.InteropServices.DispId(201)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TextChangedByUser();

        //
        // Summary:
        //     Event generated when a user right-clicks the text
        [System.Runtime.InteropServices.DispId(202)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnRightClick([System.Runtime.InteropServices.In] int X, [System.Runtime.InteropServices.In] int Y);

        //
        // Summary:
        //     Event generated when the text justification is changed by a user
        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void JustificationChanged(DdsTextJustificationType t);
    }

    //
    // Summary:
    //     Represents the method that will handle the JustificationChanged event of a VALLAVIK._IDdsTextEvents
    //     interface
    //
    // Parameters:
    //   t:
    //     Parameter t of the event
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IDdsTextEvents_JustificationChangedEventHandler(DdsTextJustificationType t);


    //
    // Summary:
    //     Represents the method that will handle the OnRightClick event of a VALLAVIK._IDdsTextEvents
    //     interface
    //
    // Parameters:
    //   X:
    //     Parameter X of the event
    //
    //   Y:
    //     Parameter Y of the event
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IDdsTextEvents_OnRightClickEventHandler([System.Runtime.InteropServices.In] int X, [System.Runtime.InteropServices.In] int Y);


    //
    // Summary:
    //     Represents the method that will handle the TextChangedByUser event of a VALLAVIK._IDdsTextEvents
    //     interface
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IDdsTextEvents_TextChangedByUserEventHandler();


    /// <summary>
    /// Sequential with Pack = 8 keeps the one 64-bit field on an 8-byte boundary, so the struct is
    /// 8 bytes and matches the native 64-bit integer layout; adding fields changes the marshaled
    /// size.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
    public struct _LARGE_INTEGER
    {
        //
        // Summary:
        //     Field of VALLAVIK._LARGE_INTEGER
        public long QuadPart;
    }

    /// <summary>
    /// Same 8-byte layout as _LARGE_INTEGER, but unsigned, so values above long.MaxValue survive.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
    public struct _ULARGE_INTEGER
    {
        //
        // Summary:
        //     Field of VALLAVIK._ULARGE_INTEGER
        public ulong QuadPart;
    }

    /// <summary>
    /// Pack = 4 with two 32-bit ints gives an 8-byte layout, X then Y; swapping the field order
    /// swaps the coordinates read from native memory.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    public struct tagPOINT
    {
        public int X;
        public int Y;
    }

    /// <summary>
    /// ComConversionLoss marks that rgString cannot be fully described in managed form, so it stays
    /// a raw pointer the caller must read and free by hand.
    /// </summary>
    [System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 4)]
    [System.Runtime.InteropServices.ComConversionLoss()]
    public struct tagRemSNB
    {
        /// <summary>
        /// Count of strings reachable through rgString; reading past this count reads memory
        /// outside the block.
        /// </summary>
        public uint ulCntStr;
        public uint ulCntChar;
        [System.Runtime.InteropServices.ComConversionLoss()]
        public System.IntPtr rgString;
    }
}

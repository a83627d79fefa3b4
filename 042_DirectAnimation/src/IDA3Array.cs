/*
 * Exposes a native array behavior through COM. It offers generic behavior operations such as
 * timing, repetition, switching and hooks, plus animated lookup through NthAnim and Length and
 * element editing by integer index. Because the interface is imported, declaration order fixes
 * each member's vtable slot. That is why base-interface members appear again here, and moving any
 * member changes which native method it reaches.
 */
using System.Runtime.InteropServices;

namespace DirectAnimation
{
    [Guid("3089D9A0-4CE1-11D2-933E-00A0C9B72D4D"), TypeLibType((short)0x1050), ComImport]
    public interface IDA3Array : IDA2Array
    {
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        [DispId(1610743809)]
        void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance(double relativeImportance);
        [DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [DispId(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(1610743813)]
        void SwitchTo([In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(1610743814)]
        void SwitchToNumber(double numToSwitchTo);
        [DispId(1610743815)]
        void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [DispId(1610743816)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [DispId(1610743817)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration(double Duration);
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [DispId(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat(int count);
        [DispId(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        [DispId(1610743821)]
        bool IsReady([In] bool bBlock);
        [DispId(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior NthAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber index);
        [DispId(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber Length();
        /// <summary>
        /// These DispIds sit 65536 above those of NthAnim and Length, and SetElement and GetElement
        /// sit another 65536 higher, so each group keeps its own range. AddElement's flag is a uint
        /// while SetElement's is an int, so a value cannot be passed to both without a cast.
        /// </summary>
        [DispId(1610874880)]
        int AddElement([In, MarshalAs(UnmanagedType.Interface)] DABehavior b, [In] uint flag);
        [DispId(1610874881)]
        void RemoveElement([In] int i);
        [DispId(1610940416)]
        void SetElement([In] int index, [In, MarshalAs(UnmanagedType.Interface)] DABehavior b, [In] int flag);
        [DispId(1610940417)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior GetElement([In] int index);
    }
}

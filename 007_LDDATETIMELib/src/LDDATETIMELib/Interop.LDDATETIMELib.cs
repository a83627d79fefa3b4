/*
 * Declares the managed view of a COM date and time control library: two enums, three COM classes,
 * their dispatch interfaces, the event interfaces they raise, and delegate types for those events.
 * Members of the classes are extern, so calls on them run no managed code and are forwarded by the
 * runtime to the COM object created from each class's Guid. Each class names its event interface
 * in ComSourceInterfaces. The sink helpers in the other files implement those event interfaces and
 * pass each incoming call to a stored delegate of the matching type. Members are matched to the
 * COM side by DispId, not by name or position.
 */
namespace LDDATETIMELib
{
	
	/// <summary>
	/// Explicit values fix each member's underlying int, so reordering or inserting members does
	/// not change what is stored or passed.
	/// </summary>
	public enum DateFormat
	{
		ShortDate = 0,
		LongDate = 1,
	}
	
	
	/// <summary>
	/// The numbers are fixed here too; because DateTime is 0, it is also what a default Display
	/// value holds.
	/// </summary>
	public enum Display
	{
		DateTime = 0,
		DateOnly = 1,
		TimeOnly = 2,
	}
	
	
	
	/// <summary>
	/// Because the class is ComImport, new LDDateClass() asks COM to create the object whose class
	/// id is the Guid below. The ComSourceInterfaces string lists event interface names, each ended
	/// by a null character, and here it names only _DLDDateEvents.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.ComSourceInterfaces("LDDATETIMELib._DLDDateEvents\0\0")]
	[System.Runtime.InteropServices.GuidAttribute("F32F2026-8607-11D1-8892-0080C75FFCC4")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.TypeLibType(((short) (38)))]
	public class LDDateClass : _DLDDate, LDDate, _DLDDateEvents_Event
	{
		
		/// <summary>
		/// DispId 11 matches _DLDDate.SetDateRange, so a call through the class or through the
		/// interface reaches the same COM member.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(11)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void SetDateRange(System.DateTime FirstDate, System.DateTime LastDate);
		
		[System.Runtime.InteropServices.DispIdAttribute(-552)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
		/// <summary>
		/// These events have no managed bodies here. Their handler types take no arguments and
		/// return nothing, like the _DLDDateEvents methods they correspond to.
		/// </summary>
		public virtual extern event _DLDDateEvents_InvalidDateEventHandler InvalidDate;
		public virtual extern event _DLDDateEvents_DateChangedEventHandler DateChanged;
		public virtual extern event _DLDDateEvents_OutOfRangeEventHandler OutOfRange;
	}
	
	
	/// <summary>
	/// Follows the same pattern as LDDateClass, but exposes only AboutBox, and its sink helper
	/// holds no delegates.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.TypeLibType(((short) (38)))]
	[System.Runtime.InteropServices.ComSourceInterfaces("LDDATETIMELib._DLDStaticDateTimeEvents\0\0")]
	[System.Runtime.InteropServices.GuidAttribute("AFBBB9C6-8A99-11D1-8892-0080C75FFCC4")]
	public class LDStaticDateTimeClass : _DLDStaticDateTime, LDStaticDateTime, _DLDStaticDateTimeEvents_Event
	{
		
		// Methods
		[System.Runtime.InteropServices.DispIdAttribute(-552)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
	}
	
	
	
	/// <summary>
	/// The time counterpart of LDDateClass. It raises InvalidTime and TimeChanged through
	/// _DLDTimeEvents and has no range setter.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComSourceInterfaces("LDDATETIMELib._DLDTimeEvents\0\0")]
	[System.Runtime.InteropServices.GuidAttribute("F32F202A-8607-11D1-8892-0080C75FFCC4")]
	[System.Runtime.InteropServices.TypeLibType(((short) (38)))]
	public class LDTimeClass : _DLDTime, LDTime, _DLDTimeEvents_Event
	{
		
		[System.Runtime.InteropServices.DispIdAttribute(-552)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
		public virtual extern event _DLDTimeEvents_InvalidTimeEventHandler InvalidTime;
		public virtual extern event _DLDTimeEvents_TimeChangedEventHandler TimeChanged;
	}
	
	
	/// <summary>
	/// This is the dispatch interface that LDDateClass implements. Since members are bound by
	/// DispId, each member declared both here and on the class must keep the same id in both
	/// places.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.TypeLibType(4112)]
	[System.Runtime.InteropServices.GuidAttribute("F32F2024-8607-11D1-8892-0080C75FFCC4")]
	[System.Runtime.InteropServices.InterfaceType(((short) (2)))]
	public interface _DLDDate
	{
		
		/// <summary>
		/// PreserveSig has the runtime use this signature exactly as declared.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(11)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetDateRange(System.DateTime FirstDate, System.DateTime LastDate);
		
		[System.Runtime.InteropServices.DispIdAttribute(-552)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AboutBox();
	}
	
	
	
	/// <summary>
	/// This is the outgoing interface of the date control, which _DLDDateEvents_SinkHelper
	/// implements. The COM side identifies InvalidDate, DateChanged and OutOfRange by DispIds 1, 2
	/// and 3, so renaming these methods is harmless, but changing their ids breaks delivery.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.InterfaceType(((short) (2)))]
	[System.Runtime.InteropServices.GuidAttribute("F32F2025-8607-11D1-8892-0080C75FFCC4")]
	[System.Runtime.InteropServices.TypeLibType(4096)]
	public interface _DLDDateEvents
	{
		
		// Methods
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void InvalidDate();
		
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void DateChanged();
		
		[System.Runtime.InteropServices.DispIdAttribute(3)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void OutOfRange();
	}
	
	
	/// <summary>
	/// Hidden from COM. Its empty void signature matches _DLDDateEvents.DateChanged, so the sink
	/// can invoke it directly.
	/// </summary>
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void _DLDDateEvents_DateChangedEventHandler();
	
	
	
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void _DLDDateEvents_InvalidDateEventHandler();
	
	
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void _DLDDateEvents_OutOfRangeEventHandler();
	
	
	
	
	/// <summary>
	/// The dispatch interface of LDStaticDateTimeClass, with AboutBox as its single member.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("AFBBB9C4-8A99-11D1-8892-0080C75FFCC4")]
	[System.Runtime.InteropServices.TypeLibType(4112)]
	[System.Runtime.InteropServices.InterfaceType(((short) (2)))]
	public interface _DLDStaticDateTime
	{
		
		// Methods
		[System.Runtime.InteropServices.DispIdAttribute(-552)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AboutBox();
	}
	
	
	
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.InterfaceType(((short) (2)))]
	[System.Runtime.InteropServices.TypeLibType(4112)]
	[System.Runtime.InteropServices.GuidAttribute("F32F2028-8607-11D1-8892-0080C75FFCC4")]
	public interface _DLDTime
	{
		
		// Methods
		[System.Runtime.InteropServices.DispIdAttribute(-552)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AboutBox();
	}
	
	
	
	/// <summary>
	/// The outgoing interface for LDTimeClass. The two events are told apart by DispIds 1 and 2;
	/// the order of the attributes makes no difference.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.TypeLibType(4096)]
	[System.Runtime.InteropServices.GuidAttribute("F32F2029-8607-11D1-8892-0080C75FFCC4")]
	[System.Runtime.InteropServices.InterfaceType(((short) (2)))]
	public interface _DLDTimeEvents
	{
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void InvalidTime();
		
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		void TimeChanged();
	}
	
	
	/// <summary>
	/// Like the date delegates, these are hidden from COM and have no parameters, which matches the
	/// _DLDTimeEvents methods.
	/// </summary>
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void _DLDTimeEvents_InvalidTimeEventHandler();
	
	
	
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void _DLDTimeEvents_TimeChangedEventHandler();
}

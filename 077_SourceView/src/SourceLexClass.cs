/*
 * Managed proxy for a COM lexer class, with no managed fields: constructing it makes the runtime
 * activate the COM object by the class GUID, and every extern member is an InternalCall forwarded
 * to that object. Several interfaces are layered on one object. ISourceLexParams and
 * ISourceLexParams2 carry the comment and string-marker strings, an Options int and reserved-word
 * lists grouped by an int category. ISourceLex and ISourceLex3 carry the line-scanning calls.
 * Strings cross as BSTRs, and tokens cross either as the sequential SourceToken struct or as three
 * separate out ints.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SourceView;

/// <summary>
/// The GUID is the CLSID the runtime uses when this class is constructed, and FCanCreate marks it
/// creatable, so changing the GUID points construction at a different COM class.
/// </summary>
[Guid("64AF8DDE-2167-46BA-9682-4518F843DA39")]
[ClassInterface(ClassInterfaceType.None)]
[ComImport]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
public class SourceLexClass : SourceLex, ISourceLexParams3, ISourceLexParams2, ISourceLexParams, ISourceLex4, ISourceLex3, ISourceLex
{
	/// <summary>
	/// Explicit ISourceLexParams2 members: each interface has its own slots on the COM object, so
	/// each slot needs its own extern entry even where names repeat those of ISourceLexParams.
	/// </summary>
	extern string ISourceLexParams2.MLCommentStart
	{
		// The getter receives a BSTR that the runtime copies into a managed string and frees; the
		// setter's string is marshalled in only, as a BSTR built for the call.
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}

	extern string ISourceLexParams2.MLCommentEnd
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}

	extern string ISourceLexParams2.SLCommentStart
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}

	extern string ISourceLexParams2.StringMarker
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}

	/// <summary>
	/// Options crosses as a plain 32-bit int and needs no MarshalAs, because int is blittable.
	/// </summary>
	extern int ISourceLexParams2.Options
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		set;
	}

	/// <summary>
	/// The same four string properties and Options again, for ISourceLexParams; calls through
	/// either interface reach the single COM object behind this proxy.
	/// </summary>
	extern string ISourceLexParams.MLCommentStart
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}

	extern string ISourceLexParams.MLCommentEnd
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}

	extern string ISourceLexParams.SLCommentStart
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}

	extern string ISourceLexParams.StringMarker
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}

	extern int ISourceLexParams.Options
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		set;
	}

	/// <summary>
	/// DispId values are the dispatch IDs that late-bound IDispatch callers use and must match the
	/// type library; none of these calls is PreserveSig, so a failing HRESULT surfaces as an
	/// exception.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(6)]
	public virtual extern void ClearReservedWords();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(7)]
	public virtual extern void LoadReservedWords([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string FileName);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(8)]
	public virtual extern void AddReservedWord([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string Word);

	/// <summary>
	/// Returns the same three values that SourceToken holds (TokenType, Index, Length), as separate
	/// out ints instead of a struct.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(10)]
	public virtual extern void ScanTokenVB([In] int StartIndex, out int TokenType, out int Index, out int Length);

	/// <summary>
	/// Looks at the span of Line given by Index and Length; the bool result goes with Category,
	/// which is returned through the out parameter.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(11)]
	public virtual extern bool IsReservedWord([In][MarshalAs(UnmanagedType.BStr)] string Line, [In] int Index, [In] int Length, out int Category);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(50)]
	public virtual extern void Clear();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(54)]
	public virtual extern void ClearReservedWordCategory([In] int Category);

	/// <summary>
	/// Explicit ISourceLexParams2 copies of the reserved-word and scanning methods, bound to that
	/// interface's own slots on the same object.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	extern void ISourceLexParams2.ClearReservedWords();

	[MethodImpl(MethodImplOptions.InternalCall)]
	extern void ISourceLexParams2.LoadReservedWords([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string FileName);

	[MethodImpl(MethodImplOptions.InternalCall)]
	extern void ISourceLexParams2.AddReservedWord([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string Word);

	/// <summary>
	/// SLCommentStart2 appears here only on ISourceLexParams2, not on ISourceLexParams.
	/// </summary>
	extern string ISourceLexParams2.SLCommentStart2
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}

	[MethodImpl(MethodImplOptions.InternalCall)]
	extern void ISourceLexParams2.ScanTokenVB([In] int StartIndex, out int TokenType, out int Index, out int Length);

	[MethodImpl(MethodImplOptions.InternalCall)]
	extern bool ISourceLexParams2.IsReservedWord([In][MarshalAs(UnmanagedType.BStr)] string Line, [In] int Index, [In] int Length, out int Category);

	[MethodImpl(MethodImplOptions.InternalCall)]
	extern void ISourceLexParams.ClearReservedWords();

	[MethodImpl(MethodImplOptions.InternalCall)]
	extern void ISourceLexParams.LoadReservedWords([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string FileName);

	[MethodImpl(MethodImplOptions.InternalCall)]
	extern void ISourceLexParams.AddReservedWord([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string Word);

	/// <summary>
	/// This overload takes an extra Flags int, and Document crosses as a COM interface pointer; the
	/// three-argument form follows below.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void BeginLineScan([In][MarshalAs(UnmanagedType.Interface)] ISourceDoc Document, [In] int Line, [In][MarshalAs(UnmanagedType.BStr)] string LineText, [In] int Flags);

	/// <summary>
	/// Token is In/Out by ref: the COM code can read and overwrite all three fields, and the caller
	/// sees the new values after the call returns.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void ScanToken([In][Out] ref SourceToken Token);

	/// <summary>
	/// EndLineScan takes the same ISourceDoc type as BeginLineScan and returns a bool.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern bool EndLineScan([In][MarshalAs(UnmanagedType.Interface)] ISourceDoc Document);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	public virtual extern string GetDesiredCase();

	/// <summary>
	/// GetLineIndex and SetLineIndex read and write an int kept on the COM object, since this proxy
	/// holds no state of its own.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetLineIndex();

	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void SetLineIndex([In] int Index);

	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetProperties();

	/// <summary>
	/// The overload without Flags; C# picks it by argument count, and ISourceLex also has its own
	/// explicit copy of it.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern void BeginLineScan([In][MarshalAs(UnmanagedType.Interface)] ISourceDoc Document, [In] int Line, [In][MarshalAs(UnmanagedType.BStr)] string LineText);

	/// <summary>
	/// The explicit ISourceLex3 entries share signatures with the public methods but are bound to
	/// ISourceLex3's slots.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	extern void ISourceLex3.ScanToken([In][Out] ref SourceToken Token);

	[MethodImpl(MethodImplOptions.InternalCall)]
	extern bool ISourceLex3.EndLineScan([In][MarshalAs(UnmanagedType.Interface)] ISourceDoc Document);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.BStr)]
	extern string ISourceLex3.GetDesiredCase();

	/// <summary>
	/// The ISourceLex entries shown here are BeginLineScan without Flags, ScanToken and
	/// EndLineScan, each forwarded through that interface.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	extern void ISourceLex.BeginLineScan([In][MarshalAs(UnmanagedType.Interface)] ISourceDoc Document, [In] int Line, [In][MarshalAs(UnmanagedType.BStr)] string LineText);

	[MethodImpl(MethodImplOptions.InternalCall)]
	extern void ISourceLex.ScanToken([In][Out] ref SourceToken Token);

	[MethodImpl(MethodImplOptions.InternalCall)]
	extern bool ISourceLex.EndLineScan([In][MarshalAs(UnmanagedType.Interface)] ISourceDoc Document);
}

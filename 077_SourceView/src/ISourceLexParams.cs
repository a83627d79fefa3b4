/*
 * Declares a COM interface that sets and reads the lexer's comment delimiters, its string marker
 * and an integer Options value, and manages reserved words by category. Reserved words can be
 * cleared, loaded from a file or added one at a time. Every member is implemented by the COM
 * object behind the interface, and strings cross the boundary as BSTRs.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SourceView
{
	[ComImport, TypeLibType(4160), Guid("3287EB21-3BDB-11D1-8F93-EC6D05C10000")]
	public interface ISourceLexParams
	{
		/// <summary>
		/// The getter and setter carry the property's own DispId, so late-bound callers reach both
		/// through one dispatch member; the same pattern holds for DispIds 2 to 5.
		/// </summary>
		[DispId(1)]
		string MLCommentStart
		{
			[DispId(1), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(1), MethodImpl(MethodImplOptions.InternalCall)]
			[param: MarshalAs(UnmanagedType.BStr), In]
			set;
		}

		[DispId(2)]
		string MLCommentEnd
		{
			[DispId(2), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
			[param: MarshalAs(UnmanagedType.BStr), In]
			set;
		}

		[DispId(3)]
		string SLCommentStart
		{
			[DispId(3), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
			[param: MarshalAs(UnmanagedType.BStr), In]
			set;
		}

		[DispId(4)]
		string StringMarker
		{
			[DispId(4), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(4), MethodImpl(MethodImplOptions.InternalCall)]
			[param: MarshalAs(UnmanagedType.BStr), In]
			set;
		}

		[DispId(5)]
		int Options
		{
			[DispId(5), MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(5), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		/// <summary>
		/// Category is a plain int here and in the two methods below, and this interface gives no
		/// named values for it.
		/// </summary>
		[DispId(6), MethodImpl(MethodImplOptions.InternalCall)]
		void ClearReservedWords();

		/// <summary>
		/// Only a file name crosses the boundary, so the COM object opens and reads the file
		/// itself.
		/// </summary>
		[DispId(7), MethodImpl(MethodImplOptions.InternalCall)]
		void LoadReservedWords([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string FileName);

		[DispId(8), MethodImpl(MethodImplOptions.InternalCall)]
		void AddReservedWord([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string Word);
	}
}

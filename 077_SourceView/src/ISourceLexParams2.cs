/*
 * Extends the lexer parameter interface with a second single-line comment start, a token scanner
 * and a reserved-word lookup. A ComImport interface does not take its base's members into its own
 * layout. So each base member is declared again with new, in the same order and with the same
 * DispIds, ahead of the additions. Reordering or dropping one would shift the slots that the added
 * members bind to.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SourceView
{
	[ComImport, Guid("4BDAE88F-2FCA-40D8-80F4-718D32FC6A2E"), TypeLibType(4160)]
	public interface ISourceLexParams2 : ISourceLexParams
	{
		[DispId(1)]
		new string MLCommentStart
		{
			[DispId(1), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(1), MethodImpl(MethodImplOptions.InternalCall)]
			[param: MarshalAs(UnmanagedType.BStr), In]
			set;
		}

		[DispId(2)]
		new string MLCommentEnd
		{
			[DispId(2), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
			[param: MarshalAs(UnmanagedType.BStr), In]
			set;
		}

		[DispId(3)]
		new string SLCommentStart
		{
			[DispId(3), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
			[param: MarshalAs(UnmanagedType.BStr), In]
			set;
		}

		[DispId(4)]
		new string StringMarker
		{
			[DispId(4), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(4), MethodImpl(MethodImplOptions.InternalCall)]
			[param: MarshalAs(UnmanagedType.BStr), In]
			set;
		}

		[DispId(5)]
		new int Options
		{
			[DispId(5), MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(5), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}

		[DispId(6), MethodImpl(MethodImplOptions.InternalCall)]
		new void ClearReservedWords();

		[DispId(7), MethodImpl(MethodImplOptions.InternalCall)]
		new void LoadReservedWords([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string FileName);

		[DispId(8), MethodImpl(MethodImplOptions.InternalCall)]
		new void AddReservedWord([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string Word);

		/// <summary>
		/// A separate property with its own DispId 9, set and read independently of SLCommentStart
		/// at DispId 3.
		/// </summary>
		[DispId(9)]
		string SLCommentStart2
		{
			[DispId(9), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
			get;
			[DispId(9), MethodImpl(MethodImplOptions.InternalCall)]
			[param: MarshalAs(UnmanagedType.BStr), In]
			set;
		}

		/// <summary>
		/// Only a start position goes in; the token's type, its start index and its length come
		/// back through the three out parameters.
		/// </summary>
		[DispId(10), MethodImpl(MethodImplOptions.InternalCall)]
		void ScanTokenVB([In] int StartIndex, out int TokenType, out int Index, out int Length);

		/// <summary>
		/// Line, Index and Length pick out the span to look up; the bool comes back as the return
		/// value, and the category is delivered separately through the out parameter.
		/// </summary>
		[DispId(11), MethodImpl(MethodImplOptions.InternalCall)]
		bool IsReservedWord([In][MarshalAs(UnmanagedType.BStr)] string Line, [In] int Index, [In] int Length, out int Category);
	}
}

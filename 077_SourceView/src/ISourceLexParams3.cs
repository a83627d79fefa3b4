/*
 * Builds on the second lexer interface with a parameterless Clear call and a call that clears a
 * single reserved-word category. Some inherited methods are declared again with new and keep their
 * original DispIds. The two additions take DispIds 50 and 54.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SourceView
{
	[ComImport, Guid("E2F4465B-CA90-47A3-AE4B-21A1AEE5501E"), TypeLibType(4160)]
	public interface ISourceLexParams3 : ISourceLexParams2
	{
		[DispId(6), MethodImpl(MethodImplOptions.InternalCall)]
		new void ClearReservedWords();

		[DispId(7), MethodImpl(MethodImplOptions.InternalCall)]
		new void LoadReservedWords([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string FileName);

		[DispId(8), MethodImpl(MethodImplOptions.InternalCall)]
		new void AddReservedWord([In] int Category, [In][MarshalAs(UnmanagedType.BStr)] string Word);

		[DispId(10), MethodImpl(MethodImplOptions.InternalCall)]
		new void ScanTokenVB([In] int StartIndex, out int TokenType, out int Index, out int Length);

		[DispId(11), MethodImpl(MethodImplOptions.InternalCall)]
		new bool IsReservedWord([In][MarshalAs(UnmanagedType.BStr)] string Line, [In] int Index, [In] int Length, out int Category);

		[DispId(50), MethodImpl(MethodImplOptions.InternalCall)]
		void Clear();

		/// <summary>
		/// Takes a single Category, unlike ClearReservedWords, which takes no argument.
		/// </summary>
		[DispId(54), MethodImpl(MethodImplOptions.InternalCall)]
		void ClearReservedWordCategory([In] int Category);
	}
}

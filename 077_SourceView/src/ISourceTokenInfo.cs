/*
 * Declares a COM interface for display settings per token type: font style, foreground colour and
 * background colour. Each setting has a setter that takes a Define flag and a getter that returns
 * a bool alongside its out value. Colours travel as unsigned OLE_COLOR values.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SourceView
{
	[ComImport, Guid("D5E2D485-1BB8-11D1-8F93-EC6D05C10000"), TypeLibType(4160)]
	public interface ISourceTokenInfo
	{
		[DispId(1), MethodImpl(MethodImplOptions.InternalCall)]
		void SetFontStyle([In] int TokenType, [In] FontStyleConstants Style, [In] bool Define);

		/// <summary>
		/// The bool return comes back apart from the out Style; both colour getters below follow
		/// the same pattern.
		/// </summary>
		[DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
		bool GetFontStyle([In] int TokenType, out FontStyleConstants Style);

		[DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
		void SetForegroundColor([In] int TokenType, [In][ComAliasName("stdole.OLE_COLOR")] uint Color, [In] bool Define);

		[DispId(4), MethodImpl(MethodImplOptions.InternalCall)]
		bool GetForegroundColor([In] int TokenType, [ComAliasName("stdole.OLE_COLOR")] out uint Color);

		[DispId(5), MethodImpl(MethodImplOptions.InternalCall)]
		void SetBackgroundColor([In] int TokenType, [ComAliasName("stdole.OLE_COLOR")][In] uint Color, [In] bool Define);

		[DispId(6), MethodImpl(MethodImplOptions.InternalCall)]
		bool GetBackgroundColor([In] int TokenType, [ComAliasName("stdole.OLE_COLOR")] out uint Color);
	}
}

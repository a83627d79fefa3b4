/*
 * Managed proxy for a COM class that holds style settings per token type: font style, foreground
 * color and background color, each keyed by an int token type. Every extern call is forwarded by
 * the runtime to the COM object that is activated from the class GUID.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SourceView;

[Guid("37A3D620-2721-4181-9E7A-3F078A4908E1")]
[ClassInterface(ClassInterfaceType.None)]
[ComImport]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
public class SourceTokenInfoClass : SourceTokenInfo, ISourceTokenInfo
{
	/// <summary>
	/// Each setter takes a Define flag, and each getter returns a bool paired with the value in its
	/// out parameter.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(1)]
	public virtual extern void SetFontStyle([In] int TokenType, [In] FontStyleConstants Style, [In] bool Define);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(2)]
	public virtual extern bool GetFontStyle([In] int TokenType, out FontStyleConstants Style);

	/// <summary>
	/// Colors cross as uint typed OLE_COLOR, the same form SourceDrawState uses for ForeColor and
	/// BackColor.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(3)]
	public virtual extern void SetForegroundColor([In] int TokenType, [In][ComAliasName("stdole.OLE_COLOR")] uint Color, [In] bool Define);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(4)]
	public virtual extern bool GetForegroundColor([In] int TokenType, [ComAliasName("stdole.OLE_COLOR")] out uint Color);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(5)]
	public virtual extern void SetBackgroundColor([In] int TokenType, [In][ComAliasName("stdole.OLE_COLOR")] uint Color, [In] bool Define);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(6)]
	public virtual extern bool GetBackgroundColor([In] int TokenType, [ComAliasName("stdole.OLE_COLOR")] out uint Color);
}

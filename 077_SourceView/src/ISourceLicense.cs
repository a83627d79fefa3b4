/*
 * Declares a one-method COM interface that passes a key string, marshalled as a BSTR, to
 * UnlockModule.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SourceView
{
	[ComImport, TypeLibType(4160), Guid("CBB84175-AA59-11D2-AD06-E7A09A4E8553")]
	public interface ISourceLicense
	{
		[DispId(1), MethodImpl(MethodImplOptions.InternalCall)]
		void UnlockModule([In][MarshalAs(UnmanagedType.BStr)] string Key);
	}
}

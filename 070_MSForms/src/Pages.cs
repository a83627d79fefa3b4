/*
 * Interface over a COM collection of Page objects, with counting, lookup, enumeration, insertion
 * and removal all dispatched to the native collection. It extends IEnumerable, so foreach works
 * through GetEnumerator. It offers two sets of members: VARIANT-based ones (Item, Add, Remove)
 * that accept loosely typed keys, and underscore-prefixed ones that take plain ints and strings.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System;

namespace MSForms
{
    [Guid("92E11A03-7358-11CE-80CB-00AA00611080")]
    [System.Reflection.DefaultMember("Item")]
    [ComImport]
    [TypeLibType((short) 4160)]
    public interface Pages : IEnumerable
    {
      [DispId(60)]
      int Count { [DispId(60), TypeLibFunc((short) 1044), MethodImpl(MethodImplOptions.InternalCall)] get; }

      /// <summary>
      /// The custom marshaler wraps the COM enumerator returned under this dispatch id as a .NET
      /// IEnumerator, which is what lets foreach walk the pages.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), DispId(-4)]
      [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
      IEnumerator GetEnumerator();

      /// <summary>
      /// Item takes a VARIANT key and returns the page as IDispatch, so callers must cast the
      /// object; _GetItemByIndex and _GetItemByName instead return a typed Control.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.IDispatch)]
      [DispId(0)]
      object Item([In, MarshalAs(UnmanagedType.Struct)] object varg);

      [return: MarshalAs(UnmanagedType.IUnknown)]
      [DispId(1610743811), MethodImpl(MethodImplOptions.InternalCall)]
      object Enum();

      /// <summary>
      /// All three arguments are optional VARIANTs, so omitted ones are sent as missing values, and
      /// the new Page comes back as an interface.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall)]
      [DispId(66)]
      [return: MarshalAs(UnmanagedType.Interface)]
      Page Add([Optional, In, MarshalAs(UnmanagedType.Struct)] object bstrName, [Optional, In, MarshalAs(UnmanagedType.Struct)] object bstrCaption, [In, Optional, MarshalAs(UnmanagedType.Struct)] object lIndex);

      /// <summary>
      /// The clsid is passed by reference as an int, so the native side reads from the caller's
      /// storage; unlike Add, both strings are plain BSTRs and are required.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall)]
      [DispId(1610743813)]
      [return: MarshalAs(UnmanagedType.Interface)]
      Page _AddCtrl([In] ref int clsid, [In, MarshalAs(UnmanagedType.BStr)] string bstrName, [In, MarshalAs(UnmanagedType.BStr)] string bstrCaption);

      /// <summary>
      /// Same as _AddCtrl but with an explicit int position for the insertion.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall)]
      [DispId(1610743814)]
      [return: MarshalAs(UnmanagedType.Interface)]
      Page _InsertCtrl([In] ref int clsid, [In, MarshalAs(UnmanagedType.BStr)] string bstrName, [In, MarshalAs(UnmanagedType.BStr)] string bstrCaption, [In] int lIndex);

      [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743815)]
      [return: MarshalAs(UnmanagedType.Interface)]
      Control _GetItemByIndex([In] int lIndex);

      [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall)]
      [return: MarshalAs(UnmanagedType.Interface)]
      Control _GetItemByName([In, MarshalAs(UnmanagedType.BStr)] string pstrName);

      /// <summary>
      /// Remove takes the same kind of VARIANT key as Item.
      /// </summary>
      [MethodImpl(MethodImplOptions.InternalCall), DispId(67)]
      void Remove([In, MarshalAs(UnmanagedType.Struct)] object varg);

      [DispId(62), MethodImpl(MethodImplOptions.InternalCall)]
      void Clear();
    }
}

/*
 * Declares managed views of DirectAnimation COM interfaces so .NET code can call native behavior
 * objects through the runtime callable wrappers the interop layer creates. IDABehavior holds the
 * shared member set. IDABbox3, IDABoolean and IDACamera repeat that set, marked new, before adding
 * their own members. IDABvrHook is the interface whose implementation is handed to Hook. No state
 * lives here: each call is forwarded to the native object by vtable slot, so member order must
 * match the native interfaces exactly.
 */
using System;
using System.Runtime.InteropServices;


namespace DirectAnimation {

/// <summary>
/// Every member here repeats an IDABehavior member with the same dispatch identifier. The .NET
/// interop layer does not place inherited COM interface members in the derived vtable, so without
/// these redeclarations the slots after IUnknown and IDispatch would be numbered wrongly and calls
/// would reach the wrong native method.
/// </summary>
[ComImport()]
[Guid("C46C1BDD-3C52-11D0-9200-848C1D000000")]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
public interface IDABbox3 : IDABehavior {
  /// <summary>
  /// The string crosses as a BSTR, which the marshaler converts to a managed string and releases.
  /// </summary>
  [DispIdAttribute(1610743808)]
  [return: MarshalAs(UnmanagedType.BStr)]
  new string GetClassName();
  [DispIdAttribute(1610743809)]
  new void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
  /// <summary>
  /// PreserveSig is not set, so the declared return value is the native out-retval parameter, and a
  /// failing HRESULT surfaces as an exception rather than as a return code.
  /// </summary>
  [DispIdAttribute(1610743810)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Importance([In] double relativeImportance);
  [DispIdAttribute(1610743811)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior RunOnce();
  [DispIdAttribute(1610743812)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
  [DispIdAttribute(1610743813)]
  new void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
  [DispIdAttribute(1610743814)]
  new void SwitchToNumber([In] double numToSwitchTo);
  [DispIdAttribute(1610743815)]
  new void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
  [DispIdAttribute(1610743816)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
  [DispIdAttribute(1610743817)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Duration([In] double Duration);
  [DispIdAttribute(1610743818)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
  [DispIdAttribute(1610743819)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Repeat([In] int count);
  [DispIdAttribute(1610743820)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior RepeatForever();
  [DispIdAttribute(1610743821)]
  new bool IsReady([In] bool bBlock);
}

/// <summary>
/// Base member set. Its dispatch identifiers start at 1610743808 and rise by one per member. The
/// derived interfaces reuse these exact values, so late-bound calls resolve to the same members
/// whichever interface is used.
/// </summary>
[ComImport()]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
[Guid("283807B7-2C60-11D0-A31D-00AA00B92C03")]
public interface IDABehavior {
  [DispIdAttribute(1610743808)]
  [return: MarshalAs(UnmanagedType.BStr)]
  string GetClassName();
  [DispIdAttribute(1610743809)]
  void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
  [DispIdAttribute(1610743810)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DABehavior Importance([In] double relativeImportance);
  [DispIdAttribute(1610743811)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DABehavior RunOnce();
  [DispIdAttribute(1610743812)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
  /// <summary>
  /// SwitchTo and its Number and String variants return nothing, so the caller learns of a failure
  /// only through the exception raised from the HRESULT.
  /// </summary>
  [DispIdAttribute(1610743813)]
  void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
  [DispIdAttribute(1610743814)]
  void SwitchToNumber([In] double numToSwitchTo);
  [DispIdAttribute(1610743815)]
  void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
  [DispIdAttribute(1610743816)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
  [DispIdAttribute(1610743817)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DABehavior Duration([In] double Duration);
  [DispIdAttribute(1610743818)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
  /// <summary>
  /// The count goes across as a 32-bit signed integer exactly as given. The wrapper adds no range
  /// check, so zero or negative values reach the native object unchanged.
  /// </summary>
  [DispIdAttribute(1610743819)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DABehavior Repeat([In] int count);
  [DispIdAttribute(1610743820)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DABehavior RepeatForever();
  /// <summary>
  /// No MarshalAs is given, so both bBlock and the result use the default Boolean marshaling for
  /// COM interfaces.
  /// </summary>
  [DispIdAttribute(1610743821)]
  bool IsReady([In] bool bBlock);
}

/// <summary>
/// Same redeclaration pattern as IDABbox3, with the inherited members listed first in identical
/// order so that Extract lands in the slot after them.
/// </summary>
[ComImport()]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
[Guid("C46C1BC0-3C52-11D0-9200-848C1D000000")]
public interface IDABoolean : IDABehavior {
  [DispIdAttribute(1610743808)]
  [return: MarshalAs(UnmanagedType.BStr)]
  new string GetClassName();
  [DispIdAttribute(1610743809)]
  new void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
  [DispIdAttribute(1610743810)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Importance([In] double relativeImportance);
  [DispIdAttribute(1610743811)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior RunOnce();
  [DispIdAttribute(1610743812)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
  [DispIdAttribute(1610743813)]
  new void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
  [DispIdAttribute(1610743814)]
  new void SwitchToNumber([In] double numToSwitchTo);
  [DispIdAttribute(1610743815)]
  new void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
  [DispIdAttribute(1610743816)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
  [DispIdAttribute(1610743817)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Duration([In] double Duration);
  [DispIdAttribute(1610743818)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
  [DispIdAttribute(1610743819)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Repeat([In] int count);
  [DispIdAttribute(1610743820)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior RepeatForever();
  [DispIdAttribute(1610743821)]
  new bool IsReady([In] bool bBlock);
  /// <summary>
  /// The only member unique to IDABoolean. It takes its identifier from a separate range, starting
  /// at 1610809344, distinct from the inherited members, and returns a plain bool.
  /// </summary>
  [DispIdAttribute(1610809344)]
  bool Extract();
}

/// <summary>
/// Declared IUnknown-only, so calls through it use the vtable alone and never IDispatch. A managed
/// class implementing this interface can be passed to Hook on any of the behavior interfaces above.
/// </summary>
[ComImport()]
[Guid("3E2487C4-8709-11D0-B177-00C04FC2A0CA")]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
[TypeLibType(TypeLibTypeFlags.FDual)]
public interface IDABvrHook {
  /// <summary>
  /// All seven arguments are inputs. The returned DABehavior is marshaled back as an interface
  /// pointer, and a null return passes as a null pointer.
  /// </summary>
  [DispIdAttribute(1610678272)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DABehavior Notify([In] int id, [In] bool startingPerformance, [In] double startTime, [In] double gTime, [In] double lTime, [In] [MarshalAs(UnmanagedType.Interface)] DABehavior sampleVal, [In] [MarshalAs(UnmanagedType.Interface)] DABehavior curRunningBvr);
}

/// <summary>
/// Again the inherited members come first in IDABehavior order. The five camera members that follow
/// occupy the next vtable slots in the sequence shown.
/// </summary>
[ComImport()]
[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
[Guid("C46C1BE1-3C52-11D0-9200-848C1D000000")]
public interface IDACamera : IDABehavior {
  [DispIdAttribute(1610743808)]
  [return: MarshalAs(UnmanagedType.BStr)]
  new string GetClassName();
  [DispIdAttribute(1610743809)]
  new void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
  [DispIdAttribute(1610743810)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Importance([In] double relativeImportance);
  [DispIdAttribute(1610743811)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior RunOnce();
  [DispIdAttribute(1610743812)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);
  [DispIdAttribute(1610743813)]
  new void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
  [DispIdAttribute(1610743814)]
  new void SwitchToNumber([In] double numToSwitchTo);
  [DispIdAttribute(1610743815)]
  new void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
  [DispIdAttribute(1610743816)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
  [DispIdAttribute(1610743817)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Duration([In] double Duration);
  [DispIdAttribute(1610743818)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);
  [DispIdAttribute(1610743819)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior Repeat([In] int count);
  [DispIdAttribute(1610743820)]
  [return: MarshalAs(UnmanagedType.Interface)]
  new DABehavior RepeatForever();
  [DispIdAttribute(1610743821)]
  new bool IsReady([In] bool bBlock);
  /// <summary>
  /// Camera-specific identifiers start at 1610809344 and rise by one. Each member returns a
  /// DACamera interface rather than DABehavior, so results can be chained without casting.
  /// </summary>
  [DispIdAttribute(1610809344)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DACamera Transform([In] [MarshalAs(UnmanagedType.Interface)] DATransform3 xf);
  [DispIdAttribute(1610809345)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DACamera Depth([In] double depth);
  /// <summary>
  /// The Anim variants take a DANumber interface where their plain counterparts take a double. For
  /// example, DepthAnim pairs with Depth and DepthResolutionAnim pairs with DepthResolution.
  /// </summary>
  [DispIdAttribute(1610809346)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DACamera DepthAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber depth);
  [DispIdAttribute(1610809347)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DACamera DepthResolution([In] double resolution);
  [DispIdAttribute(1610809348)]
  [return: MarshalAs(UnmanagedType.Interface)]
  DACamera DepthResolutionAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber resolution);
}
}

/*
 * Declares the COM vtable contract a .NET caller uses to drive a DirectAnimation view. The caller
 * attaches a device context, viewport and clip rectangle, starts a model from an image and a
 * sound, advances it with Tick and draws it with Render. Mouse, key and focus input is forwarded
 * with timestamps. Each member is an import bound by position, so declaration order decides which
 * native slot a call reaches.
 */
using System;
using System.Runtime.InteropServices;

namespace DirectAnimation
{
    /// <summary>
    /// TypeLibType 0x1050 combines the hidden, dual and dispatchable flags, so the interface can be
    /// called through the vtable or through IDispatch.
    /// </summary>
    [Guid("2AE71568-4B34-11D1-B1E3-00C04FC2A0CA"), TypeLibType((short)0x1050), ComImport]
    public interface IDA2View : IDAView
    {
        [DispId(1610743809)]
        bool Tick(double simTime);
        [DispId(1610743810)]
        void Render();
        [DispId(1610743811)]
        int AddBvrToRun([MarshalAs(UnmanagedType.Interface)] DABehavior bvr);
        [DispId(1610743812)]
        void RemoveRunningBvr(int id);
        [DispId(1610743813)]
        void StartModel([MarshalAs(UnmanagedType.Interface)] IDAImage pImage, [MarshalAs(UnmanagedType.Interface)] DASound pSound, double startTime);
        [DispId(1610743814)]
        void StopModel();

        /// <summary>
        /// get_DC and set_DC share one DispId because they are the get and put halves of a single
        /// property. The handle comes back as a raw IntPtr but goes in as a ref to the remotable
        /// handle wrapper.
        /// </summary>
        [DispId(1610743819)]
        [return: ComAliasName("DirectAnimation.wireHDC")]
        IntPtr get_DC();
        [DispId(1610743819)]
        void set_DC([In, ComAliasName("DirectAnimation.wireHDC")] ref _RemotableHandle DC);
        [DispId(1610743823)]
        void SetViewport(int xPos, int yPos, int w, int h);
        [DispId(1610743824)]
        void SetClipRect(int xPos, int yPos, int w, int h);
        [DispId(1610743825)]
        void RePaint(int xPos, int yPos, int w, int h);
        [DispId(1610743826)]
        void PaletteChanged(bool bNew);
        [DispId(1610743831)]
        void OnMouseMove(double when, int xPos, int yPos, byte modifiers);
        [DispId(1610743832)]
        void OnMouseButton(double when, int xPos, int yPos, byte button, bool bPressed, byte modifiers);
        [DispId(1610743833)]
        void OnKey(double when, int key, bool bPressed, byte modifiers);
        [DispId(1610743834)]
        void OnFocus(bool bHasFocus);
        [DispId(1610743836)]
        uint QueryHitPoint(uint dwAspect, [In] ref tagRECT prcBounds, tagPOINT ptLoc, int lCloseHint);
        /// <summary>
        /// TypeLibFunc 0x0001 marks this method restricted, which hides it from scripting clients
        /// but leaves it callable through the vtable.
        /// </summary>
        [TypeLibFunc((short)0x0001), DispId(1610809344)]
        int QueryHitPointEx(int s, [ComAliasName("DirectAnimation.ULONG_PTR")] ref uint cookies, ref double points, [In] ref tagRECT prcBounds, [In] tagPOINT ptLoc);
        [DispId(1610809345)]
        void StartModelEx([In, MarshalAs(UnmanagedType.Interface)] IDAImage pImage, [In, MarshalAs(UnmanagedType.Interface)] DASound pSound, [In] double startTime, [In] uint dwFlags);
        [DispId(1610809346)]
        void GetDDD3DRM([MarshalAs(UnmanagedType.IUnknown)] out object directDraw, [MarshalAs(UnmanagedType.IUnknown)] out object d3drm);
        [DispId(1610809347)]
        void GetRMDevice([MarshalAs(UnmanagedType.IUnknown)] out object d3drmDevice, out uint sequenceNumber);
        [TypeLibFunc((short)0x0001), DispId(1610809348)]
        int GetInvalidatedRects([In] uint Flags, [In] int s, ref tagRECT pRects);
    }
}

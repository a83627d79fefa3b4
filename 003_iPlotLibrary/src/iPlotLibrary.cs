using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace iPlotLibrary {
    /// <summary>
    /// The Guid must equal the interface ID the COM object implements; casting a COM object to this
    /// interface queries for that ID and throws InvalidCastException if the object does not support
    /// it.
    /// </summary>
    [Guid("24DA2975-3806-46E5-BA56-DAC1F3C234DE")]
    [ComImport]
    [TypeLibType(4160)]
    public interface IiPlotDataViewX {
        /// <summary>
        /// InternalCall members have no managed body: the runtime forwards each call to the COM
        /// object, and DispId supplies the dispatch ID used when the call goes through IDispatch.
        /// </summary>
        [DispId(43)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        double PixelsXToPositionPercent([In] int Value);
        
        [DispId(44)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        double PixelsYToPositionPercent([In] int Value);
        
        [DispId(45)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int PositionPercentToPixelsX([In] double Value);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(46)]
        int PositionPercentToPixelsY([In] double Value);
        
        /// <summary>
        /// HitTest uses DispId 800 on all three interfaces, so late-bound callers can hit-test any
        /// of these objects with the same dispatch ID.
        /// </summary>
        [DispId(800)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool HitTest([In] int X, [In] int Y);
    }

    [Guid("854A06F7-C75E-4A42-B757-B4C352FC8488")]
    [TypeLibType(4160)]
    [ComImport]
    public interface IiPlotLegendX {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(800)]
        bool HitTest([In] int X, [In] int Y);
    }

    [Guid("0BFA465F-B214-41F6-B5D6-986D4991F257")]
    [TypeLibType(4160)]
    [ComImport]
    public interface IiPlotToolBarX {
        /// <summary>
        /// In a ComImport interface the order of declaration fixes each method's vtable slot for
        /// early-bound calls, so reordering these members changes which COM method actually runs.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TurnOffCursor();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(20)]
        void DoButtonClickResume();
        
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoButtonClickPause();
        
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoButtonClickScrollAxesMode();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        void DoButtonClickZoomAxesMode();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]
        void DoButtonClickZoomBox();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(25)]
        void DoButtonClickZoomOut();
        
        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoButtonClickZoomIn();
        
        [DispId(27)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoButtonClickCursor();
        
        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoButtonClickEdit();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(29)]
        void DoButtonClickCopy();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(30)]
        void DoButtonClickSave();
        
        [DispId(31)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoButtonClickPrint();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(38)]
        void DoButtonClickSelect();
        
        [DispId(46)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoButtonClickPreview();
        
        [DispId(800)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool HitTest([In] int X, [In] int Y);
    }
}

/*
 * Declares the managed view of a COM interface, so .NET code can call the plotting component's
 * X-axis object without a managed implementation. Every member carries a DispId and InternalCall,
 * so the runtime forwards each call to the underlying COM object rather than running managed code.
 * Values cross the boundary as plain doubles, ints and bools, and strings as BSTRs.
 */
namespace iPlotLibrary
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport together with the GUID binds this interface to an existing COM type, so a cast of
    /// a COM object to it succeeds only if that object exposes this GUID.
    /// </summary>
    [TypeLibTypeAttribute(((short)(4160)))]
    [GuidAttribute("C0FC6A66-D740-4962-97D5-E0ADD4658924")]
    [ComImportAttribute()]
    public interface IiPlotAxisX
    {
        
        /// <summary>
        /// The BStr return attribute makes the marshaler turn the returned BSTR into a managed
        /// string and release the native copy.
        /// </summary>
        [DispIdAttribute(34)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return : MarshalAsAttribute(UnmanagedType.BStr)]
        string GetLabelText([InAttribute()] double Value);
        
        [DispIdAttribute(35)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void NewTrackingData([InAttribute()] double Value);
        
        [DispIdAttribute(36)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ResetFirstAlign();
        
        [DispIdAttribute(37)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Zoom([InAttribute()] double Value);
        
        /// <summary>
        /// Takes a double and returns an int, while PixelsToPosition below takes an int and returns
        /// a double, so a round trip can lose the fractional part.
        /// </summary>
        [DispIdAttribute(38)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int PositionToPixels([InAttribute()] double Value);
        
        [DispIdAttribute(39)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double PixelsToPosition([InAttribute()] int Value);
        
        [DispIdAttribute(40)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool ValueOnScale([InAttribute()] double Value);
        
        [DispIdAttribute(46)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void UpdateResumeValues();
        
        [DispIdAttribute(60)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double PositionToPercent([InAttribute()] double Value);
        
        [DispIdAttribute(61)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        double PercentToPosition([InAttribute()] double Value);
        
        [DispIdAttribute(62)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ZoomToFit();
        
        [DispIdAttribute(84)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void TickListClear();
        
        /// <summary>
        /// Shares DispId 89 with the setter below, and SpecialName on both makes them the get and
        /// set halves of one property indexed by an int.
        /// </summary>
        [DispIdAttribute(89)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        double get_TickListItemPosition([InAttribute()] int Index);
        
        [DispIdAttribute(89)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_TickListItemPosition([InAttribute()] int Index, [InAttribute()] double Value);
        
        /// <summary>
        /// Passes both doubles in a single call.
        /// </summary>
        [DispIdAttribute(93)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetMinSpan([InAttribute()] double NewMin, [InAttribute()] double NewSpan);
        
        [DispIdAttribute(94)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ZoomToFitFast();
        
        [DispIdAttribute(96)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return : MarshalAsAttribute(UnmanagedType.BStr)]
        string GetCursorText([InAttribute()] double Value);
        
        [DispIdAttribute(97)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return : MarshalAsAttribute(UnmanagedType.BStr)]
        string GetLegendText([InAttribute()] double Value);
        
        [DispIdAttribute(98)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int WidthToPixels([InAttribute()] double Value);
        
        /// <summary>
        /// Takes two int coordinates and returns a bool.
        /// </summary>
        [DispIdAttribute(800)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool HitTest([InAttribute()] int X, [InAttribute()] int Y);
    }
}

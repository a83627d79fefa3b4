namespace iPlotLibrary
{
    using System.Runtime.InteropServices;

    // The button's value, as the sink helpers pass it on; the code names none of its members.
    public enum TxiPlotToolBarButtonType
    {
    }

    // The coclass interfaces take the Guid of their class's default interface.
    [ComImport]
    [Guid("24DA2975-3806-46E5-BA56-DAC1F3C234DE")]
    [CoClass(typeof(iPlotDataViewXClass))]
    public interface iPlotDataViewX : IiPlotDataViewX, IiPlotDataViewXEvents_Event
    {
    }

    [ComImport]
    [Guid("854A06F7-C75E-4A42-B757-B4C352FC8488")]
    [CoClass(typeof(iPlotLegendXClass))]
    public interface iPlotLegendX : IiPlotLegendX, IiPlotLegendXEvents_Event
    {
    }

    [ComImport]
    [Guid("0BFA465F-B214-41F6-B5D6-986D4991F257")]
    [CoClass(typeof(iPlotToolBarXClass))]
    public interface iPlotToolBarX : IiPlotToolBarX, IiPlotToolBarXEvents_Event
    {
    }

    // The classes' ComSourceInterfaces name these event sources, but the code gives none of their events.
    [ComVisible(false)]
    public interface IiPlotDataViewXEvents_Event
    {
    }

    [ComVisible(false)]
    public interface IiPlotLegendXEvents_Event
    {
    }

    [ComVisible(false)]
    public interface IiPlotToolBarXEvents_Event
    {
    }
}

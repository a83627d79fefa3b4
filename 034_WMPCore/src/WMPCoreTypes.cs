namespace WMPCore
{
    using System.Runtime.InteropServices;

    // The interfaces below are only handed on by this part's members; the code calls none of their
    // members and gives no Guid for them.
    public interface IWMPSettings
    {
    }

    public interface IWMPMediaCollection
    {
    }

    public interface IWMPPlaylistCollection
    {
    }

    public interface IWMPNetwork
    {
    }

    public interface IWMPClosedCaption
    {
    }

    public interface IWMPPublisher
    {
    }

    public interface IWMPServiceMgr
    {
    }

    // The Guid is the one of the copy of IWMPPlaylist in 006_WMPUI; its members are not called here.
    [ComImport]
    [Guid("D5F0F4F1-130C-11D3-B14E-00C04F79FAA6")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWMPPlaylist
    {
    }

    // The coclass interfaces carry the Guid of their default interface.
    [ComImport]
    [CoClass(typeof(WMPGraphGeneratorClass))]
    [Guid("397B7404-5F41-11D3-B159-00C04F79FAA6")]
    public interface WMPGraphGenerator : IWMPGraphGenerator
    {
    }

    [ComImport]
    [Guid("0000000C-0000-0000-C000-000000000046")]
    public interface WMPComponentStream : IStream
    {
    }

    // Out parameters of ISpecifyPropertyPages.GetPages and IStream.Stat; the code reads none of
    // their fields.
    public struct tagCAUUID
    {
    }

    public struct tagSTATSTG
    {
    }
}

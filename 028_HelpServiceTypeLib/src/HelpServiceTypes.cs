namespace HelpServiceTypeLib
{
    using System;
    using System.Runtime.InteropServices;

    // The types below are used by this part's files (and by HelpCenterTypeLib's) and declared
    // nowhere. The code gives no Guid or member for the interfaces, nor the values of the two
    // component enums; the coclass interfaces carry their default interface's Guid where the code
    // gives it.
    public interface IPCHCollection
    {
    }

    public interface IPCHSecurity
    {
    }

    public interface IPCHSecurityDescriptor
    {
    }

    public interface IPCHService
    {
    }

    public interface IPCHSetOfHelpTopics
    {
    }

    public interface IPCHTaxonomyDatabase
    {
    }

    public interface IPCHUpdate
    {
    }

    public interface IPCHUserSettings
    {
    }

    public interface IPCHUtility
    {
    }

    public interface ISAFCabinet
    {
    }

    public interface ISAFChannel
    {
    }

    public interface ISAFDataCollection
    {
    }

    public interface ISAFEncrypt
    {
    }

    public enum tagQR_NAVMODEL
    {
    }

    public enum tagSHT_STATUS
    {
    }

    // The OLE Automation type-description types, in their oaidl.h layout.
    public enum tagTYPEKIND
    {
        TKIND_ENUM = 0,
        TKIND_RECORD = 1,
        TKIND_MODULE = 2,
        TKIND_INTERFACE = 3,
        TKIND_DISPATCH = 4,
        TKIND_COCLASS = 5,
        TKIND_ALIAS = 6,
        TKIND_UNION = 7,
        TKIND_MAX = 8,
    }

    [StructLayout(LayoutKind.Sequential, Pack=4)]
    [ComConversionLoss()]
    public struct tagTYPEDESC
    {
        [ComConversionLoss()]
        public IntPtr lpValue;

        public ushort vt;
    }

    [StructLayout(LayoutKind.Sequential, Pack=4)]
    [ComConversionLoss()]
    public struct tagPARAMDESC
    {
        [ComConversionLoss()]
        public IntPtr pparamdescex;

        public ushort wParamFlags;
    }

    [ComImport]
    [Guid("833E4161-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [CoClass(typeof(FullTextSearchWrapperClass))]
    public interface FullTextSearchWrapper : IPCHSEWrapperItem
    {
    }

    [ComImport]
    [Guid("833E4161-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [CoClass(typeof(KeywordSearchWrapperClass))]
    public interface KeywordSearchWrapper : IPCHSEWrapperItem
    {
    }

    [ComImport]
    [Guid("833E4161-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [CoClass(typeof(NetSearchWrapperClass))]
    public interface NetSearchWrapper : IPCHSEWrapperItem
    {
    }

    [CoClass(typeof(PCHServiceClass))]
    public interface PCHService : IPCHService
    {
    }

    [CoClass(typeof(PCHServiceRealClass))]
    public interface PCHServiceReal : IPCHService
    {
    }

    [CoClass(typeof(PCHUpdateClass))]
    public interface PCHUpdate : IPCHUpdate
    {
    }

    [CoClass(typeof(PCHUpdateRealClass))]
    public interface PCHUpdateReal : IPCHUpdate
    {
    }

    [CoClass(typeof(SAFCabinetClass))]
    public interface SAFCabinet : ISAFCabinet, DSAFCabinetEvents_Event
    {
    }

    [CoClass(typeof(SAFDataCollectionClass))]
    public interface SAFDataCollection : ISAFDataCollection, DSAFDataCollectionEvents_Event
    {
    }

    [ComEventInterface(typeof(DSAFCabinetEvents), typeof(DSAFCabinetEvents_EventProvider))]
    [ComVisible(false)]
    public interface DSAFCabinetEvents_Event
    {
        event DSAFCabinetEvents_onCompleteEventHandler onComplete;

        event DSAFCabinetEvents_onProgressBytesEventHandler onProgressBytes;

        event DSAFCabinetEvents_onProgressFilesEventHandler onProgressFiles;
    }

    [ComEventInterface(typeof(DSAFDataCollectionEvents), typeof(DSAFDataCollectionEvents_EventProvider))]
    [ComVisible(false)]
    public interface DSAFDataCollectionEvents_Event
    {
        event DSAFDataCollectionEvents_onCompleteEventHandler onComplete;

        event DSAFDataCollectionEvents_onProgressEventHandler onProgress;

        event DSAFDataCollectionEvents_onStatusChangeEventHandler onStatusChange;
    }

    public partial class SAFCabinetClass
    {

        public virtual extern event DSAFCabinetEvents_onCompleteEventHandler onComplete;

        public virtual extern event DSAFCabinetEvents_onProgressBytesEventHandler onProgressBytes;

        public virtual extern event DSAFCabinetEvents_onProgressFilesEventHandler onProgressFiles;
    }

    public partial class SAFDataCollectionClass
    {

        public virtual extern event DSAFDataCollectionEvents_onCompleteEventHandler onComplete;

        public virtual extern event DSAFDataCollectionEvents_onProgressEventHandler onProgress;

        public virtual extern event DSAFDataCollectionEvents_onStatusChangeEventHandler onStatusChange;
    }


    internal sealed partial class DSAFCabinetEvents_EventProvider
    {
        event DSAFCabinetEvents_onCompleteEventHandler DSAFCabinetEvents_Event.onComplete
        {
            add { this.add_onComplete(value); }
            remove { this.remove_onComplete(value); }
        }

        event DSAFCabinetEvents_onProgressBytesEventHandler DSAFCabinetEvents_Event.onProgressBytes
        {
            add { this.add_onProgressBytes(value); }
            remove { this.remove_onProgressBytes(value); }
        }

        event DSAFCabinetEvents_onProgressFilesEventHandler DSAFCabinetEvents_Event.onProgressFiles
        {
            add { this.add_onProgressFiles(value); }
            remove { this.remove_onProgressFiles(value); }
        }
    }


    internal sealed partial class DSAFDataCollectionEvents_EventProvider
    {
        event DSAFDataCollectionEvents_onCompleteEventHandler DSAFDataCollectionEvents_Event.onComplete
        {
            add { this.add_onComplete(value); }
            remove { this.remove_onComplete(value); }
        }

        event DSAFDataCollectionEvents_onProgressEventHandler DSAFDataCollectionEvents_Event.onProgress
        {
            add { this.add_onProgress(value); }
            remove { this.remove_onProgress(value); }
        }

        event DSAFDataCollectionEvents_onStatusChangeEventHandler DSAFDataCollectionEvents_Event.onStatusChange
        {
            add { this.add_onStatusChange(value); }
            remove { this.remove_onStatusChange(value); }
        }
    }
}

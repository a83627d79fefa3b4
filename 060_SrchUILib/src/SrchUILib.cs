namespace SrchUILib {
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the one _ISrchAsstTipServiceEvents_EventProvider asks the connection point for; the code gives no
    /// events of this interface.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("FC88CC62-5F33-4288-9715-1F216787DDD5")]
    public interface _ISrchAsstTipServiceEvents {
    }

    [ComEventInterface(typeof(_ISrchAsstTipServiceEvents), typeof(_ISrchAsstTipServiceEvents_EventProvider)), ComVisible(false)]
    public interface _ISrchAsstTipServiceEvents_Event {
    }

    internal sealed partial class _ISrchAsstTipServiceEvents_EventProvider {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (_ISrchAsstTipServiceEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    /// <summary>
    /// The Guid is the one _ISearchAssistantEvents_EventProvider asks the connection point for; the code gives no
    /// events of this interface.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("0C061EC1-EB5C-45CF-AD26-E94B40BB2DE9")]
    public interface _ISearchAssistantEvents {
    }

    [ComEventInterface(typeof(_ISearchAssistantEvents), typeof(_ISearchAssistantEvents_EventProvider)), ComVisible(false)]
    public interface _ISearchAssistantEvents_Event {
    }

    internal sealed partial class _ISearchAssistantEvents_EventProvider {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (_ISearchAssistantEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of ISrchAsstCharacter, SrchAsstCharacterClass's default interface.
    /// </summary>
    [ComImportAttribute(), GuidAttribute("27907E32-0BE3-492B-AD26-527DD8ED5004"), CoClass(typeof(SrchAsstCharacterClass))]
    public interface SrchAsstCharacter : ISrchAsstCharacter {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of ISearchCompanionInfo, SearchCompanionInfoClass's default interface.
    /// </summary>
    [ComImportAttribute(), GuidAttribute("DB5CEF35-BEC6-4762-A1BD-253F5BF67C72"), CoClass(typeof(SearchCompanionInfoClass))]
    public interface SearchCompanionInfo : ISearchCompanionInfo {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of ISrchAsstTipService, SrchAsstTipServiceClass's default interface.
    /// </summary>
    [ComImportAttribute(), GuidAttribute("09AB62E4-A2BF-4CF1-BEC5-652C704FD510"), CoClass(typeof(SrchAsstTipServiceClass))]
    public interface SrchAsstTipService : ISrchAsstTipService, _ISrchAsstTipServiceEvents_Event {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of ISearchAssistant, SearchAssistantClass's default interface.
    /// </summary>
    [ComImportAttribute(), GuidAttribute("F74F2E3B-CEF7-4856-A170-8258A35CE375"), CoClass(typeof(SearchAssistantClass))]
    public interface SearchAssistant : ISearchAssistant, _ISearchAssistantEvents_Event {
    }
}

namespace DraraTra
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guids are the ones the event providers ask the connection points for; the methods are the
    // sink helpers' own. The code gives no members for the enums, IRegInfoItem and MmsSettingsItem.
    [ComImport, Guid("F2AF855F-4D8D-420C-B155-855C5A267188")]
    public interface IProfilesNotify
    {
        void SettingChanged(EProfileID profileId);
    }

    [ComImport, Guid("BE9F83DA-A344-4E8F-8F1F-B3110B0904C5")]
    public interface IPhoneInfo4Notify
    {
        void BatteryInfo(EInfoBatteryWarning warning, short chargeLevel);

        void ChargerInfo(bool connected, bool charging);

        void PhoneDisconnected();

        void PhoneConnected(string phoneId);
    }

    public interface IRegInfoItem
    {
    }

    public interface MmsSettingsItem
    {
    }

    public enum EGprsSelectedItemType
    {
    }

    public enum EInfoBatteryWarning
    {
    }

    public enum ENetworkGSMBandInfo
    {
    }

    public enum ENetworkOperNameType
    {
    }

    public enum ENetworkRegErrorCause
    {
    }

    public enum ENetworkSearchMode
    {
    }

    public enum ENetworkSelectionMode
    {
    }

    public enum ENetworkSignalLevelType
    {
    }

    public enum ENetworkStatus
    {
    }

    public enum EProfileID
    {
    }

    public enum ESettingStateOption
    {
    }

    public enum ESettingTypeID
    {
    }

    [ComVisible(false)]
    public delegate void IProfilesNotify_SettingChangedEventHandler(EProfileID profileId);

    [ComVisible(false)]
    public delegate void IPhoneInfo4Notify_BatteryInfoEventHandler(EInfoBatteryWarning warning, short chargeLevel);

    [ComVisible(false)]
    public delegate void IPhoneInfo4Notify_ChargerInfoEventHandler(bool connected, bool charging);

    [ComVisible(false)]
    public delegate void IPhoneInfo4Notify_PhoneDisconnectedEventHandler();

    [ComVisible(false)]
    public delegate void IPhoneInfo4Notify_PhoneConnectedEventHandler(string phoneId);

    [ComEventInterface(typeof(IGarbageNotify), typeof(IGarbageNotify_EventProvider))]
    [ComVisible(false)]
    public interface IGarbageNotify_Event
    {
        event IGarbageNotify_DescstandSyncEventHandler DescstandSync;
    }

    internal sealed partial class IGarbageNotify_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IGarbageNotify_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    [ComEventInterface(typeof(INetwork4Notify), typeof(INetwork4Notify_EventProvider))]
    [ComVisible(false)]
    public interface INetwork4Notify_Event
    {
        event INetwork4Notify_RegInfoChangedEventHandler RegInfoChanged;

        event INetwork4Notify_SignalLevelChangedEventHandler SignalLevelChanged;

        event INetwork4Notify_SearchCompletedEventHandler SearchCompleted;

        event INetwork4Notify_SearchFailedEventHandler SearchFailed;

        event INetwork4Notify_SelectCompletedEventHandler SelectCompleted;

        event INetwork4Notify_SelectFailedEventHandler SelectFailed;
    }

    internal sealed partial class INetwork4Notify_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (INetwork4Notify_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    [ComEventInterface(typeof(IPhoneInfo4Notify), typeof(IPhoneInfo4Notify_EventProvider))]
    [ComVisible(false)]
    public interface IPhoneInfo4Notify_Event
    {
        event IPhoneInfo4Notify_BatteryInfoEventHandler BatteryInfo;

        event IPhoneInfo4Notify_ChargerInfoEventHandler ChargerInfo;

        event IPhoneInfo4Notify_PhoneDisconnectedEventHandler PhoneDisconnected;

        event IPhoneInfo4Notify_PhoneConnectedEventHandler PhoneConnected;
    }

    internal sealed partial class IPhoneInfo4Notify_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IPhoneInfo4Notify_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    [ComEventInterface(typeof(IProfilesNotify), typeof(IProfilesNotify_EventProvider))]
    [ComVisible(false)]
    public interface IProfilesNotify_Event
    {
        event IProfilesNotify_SettingChangedEventHandler SettingChanged;
    }

    internal sealed partial class IProfilesNotify_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IProfilesNotify_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}

/*
 * Adapts COM notification interfaces to .NET delegates: each sealed class implements one notify
 * interface, and each of its callback methods passes its arguments unchanged to the matching
 * public delegate field. The fields are public and start out null. Code in this assembly creates a
 * helper, assigns the delegates it cares about and keeps any cookie value in m_dwCookie. A
 * callback whose delegate is still null returns without doing anything. The four classes share no
 * state with one another.
 */
namespace DraraTra{
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ClassInterfaceType.None, COM clients see only the implemented notify interface and get
    /// no generated class interface for this type.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IProfilesNotify_SinkHelper : IProfilesNotify
    {
    
        /// <summary>
        /// Starts at 0. Nothing in this class reads or changes it, so the code that owns the helper
        /// sets and uses its value.
        /// </summary>
        public int m_dwCookie;
        
        public IProfilesNotify_SettingChangedEventHandler m_SettingChangedDelegate;
        
        public void SettingChanged(EProfileID profileId)
        {
            // A null delegate means nobody subscribed, so the callback is dropped instead of
            // throwing NullReferenceException.
            if ((this.m_SettingChangedDelegate != null))
            {
                this.m_SettingChangedDelegate(profileId);
            }
        }
        
        /// <summary>
        /// The internal constructor limits creation to this assembly. The explicit resets only
        /// repeat the CLR default values.
        /// </summary>
        internal IProfilesNotify_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_SettingChangedDelegate = null;
        }
    }
    
    /// <summary>
    /// Follows the same forwarding pattern for a callback that carries no arguments.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IGarbageNotify_SinkHelper : IGarbageNotify
    {
    
        public int m_dwCookie;
        
        public IGarbageNotify_DescstandSyncEventHandler m_DescstandSyncDelegate;
        
        public void DescstandSync()
        {
            if ((this.m_DescstandSyncDelegate != null))
            {
                this.m_DescstandSyncDelegate();
            }
        }
        
        internal IGarbageNotify_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_DescstandSyncDelegate = null;
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class INetwork4Notify_SinkHelper : INetwork4Notify
    {
    
        public int m_dwCookie;
        
        /// <summary>
        /// Each delegate field is independent: assigning one of them leaves the other five
        /// callbacks silently ignored until they are assigned too.
        /// </summary>
        public INetwork4Notify_SelectFailedEventHandler m_SelectFailedDelegate;
        
        public INetwork4Notify_SelectCompletedEventHandler m_SelectCompletedDelegate;
        
        public INetwork4Notify_SearchFailedEventHandler m_SearchFailedDelegate;
        
        public INetwork4Notify_SearchCompletedEventHandler m_SearchCompletedDelegate;
        
        public INetwork4Notify_SignalLevelChangedEventHandler m_SignalLevelChangedDelegate;
        
        public INetwork4Notify_RegInfoChangedEventHandler m_RegInfoChangedDelegate;
        
        public void SelectFailed(ENetworkRegErrorCause cause)
        {
            if ((this.m_SelectFailedDelegate != null))
            {
                this.m_SelectFailedDelegate(cause);
            }
        }
        
        public void SelectCompleted(IRegInfoItem regInfo)
        {
            if ((this.m_SelectCompletedDelegate != null))
            {
                this.m_SelectCompletedDelegate(regInfo);
            }
        }
        
        public void SearchFailed()
        {
            if ((this.m_SearchFailedDelegate != null))
            {
                this.m_SearchFailedDelegate();
            }
        }
        
        public void SearchCompleted(INets nets)
        {
            if ((this.m_SearchCompletedDelegate != null))
            {
                this.m_SearchCompletedDelegate(nets);
            }
        }
        
        /// <summary>
        /// The shorts are forwarded raw. For example, level 3 with maxLevel 5 reaches the handler
        /// as 3 and 5, so any scaling to a percentage is up to the handler.
        /// </summary>
        public void SignalLevelChanged(ENetworkSignalLevelType levelType, short level, short maxLevel)
        {
            if ((this.m_SignalLevelChangedDelegate != null))
            {
                this.m_SignalLevelChangedDelegate(levelType, level, maxLevel);
            }
        }
        
        public void RegInfoChanged(IRegInfoItem regInfo)
        {
            if ((this.m_RegInfoChangedDelegate != null))
            {
                this.m_RegInfoChangedDelegate(regInfo);
            }
        }
        
        internal INetwork4Notify_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_SelectFailedDelegate = null;
            this.m_SelectCompletedDelegate = null;
            this.m_SearchFailedDelegate = null;
            this.m_SearchCompletedDelegate = null;
            this.m_SignalLevelChangedDelegate = null;
            this.m_RegInfoChangedDelegate = null;
        }
    }

    /// <summary>
    /// Uses the same per-callback null check, with four independent delegate fields.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IPhoneInfo4Notify_SinkHelper : IPhoneInfo4Notify
    {
    
        public int m_dwCookie;
        
        public IPhoneInfo4Notify_BatteryInfoEventHandler m_BatteryInfoDelegate;
        
        public IPhoneInfo4Notify_ChargerInfoEventHandler m_ChargerInfoDelegate;
        
        public IPhoneInfo4Notify_PhoneDisconnectedEventHandler m_PhoneDisconnectedDelegate;
        
        public IPhoneInfo4Notify_PhoneConnectedEventHandler m_PhoneConnectedDelegate;
        
        public void BatteryInfo(EInfoBatteryWarning warning, short chargeLevel)
        {
            if ((this.m_BatteryInfoDelegate != null))
            {
                this.m_BatteryInfoDelegate(warning, chargeLevel);
            }
        }
        
        /// <summary>
        /// The two flags arrive as separate booleans, so a charger that is connected but not
        /// charging reaches the handler as (true, false).
        /// </summary>
        public void ChargerInfo(bool connected, bool charging)
        {
            if ((this.m_ChargerInfoDelegate != null))
            {
                this.m_ChargerInfoDelegate(connected, charging);
            }
        }
        
        public void PhoneDisconnected()
        {
            if ((this.m_PhoneDisconnectedDelegate != null))
            {
                this.m_PhoneDisconnectedDelegate();
            }
        }
        
        /// <summary>
        /// phoneId is handed on exactly as the COM caller supplied it, with no check or conversion
        /// here.
        /// </summary>
        public void PhoneConnected(string phoneId)
        {
            if ((this.m_PhoneConnectedDelegate != null))
            {
                this.m_PhoneConnectedDelegate(phoneId);
            }
        }
        
        internal IPhoneInfo4Notify_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_BatteryInfoDelegate = null;
            this.m_ChargerInfoDelegate = null;
            this.m_PhoneDisconnectedDelegate = null;
            this.m_PhoneConnectedDelegate = null;
        }
    }
}

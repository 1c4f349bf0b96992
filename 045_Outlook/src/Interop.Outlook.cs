#pragma warning disable 1591

namespace Outlook {
    /// <summary>
    ///ApplicationEvents_SinkHelper 
    ///</summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ApplicationEvents_SinkHelper : Outlook.ApplicationEvents {
        
        /// <summary>
        /// Each delegate field starts null and is invoked only when set, so an event with no
        /// handler attached is ignored rather than throwing a NullReferenceException.
        /// </summary>
        public Outlook.ApplicationEvents_QuitEventHandler m_QuitDelegate;
        
        public Outlook.ApplicationEvents_StartupEventHandler m_StartupDelegate;
        
        public Outlook.ApplicationEvents_OptionsPagesAddEventHandler m_OptionsPagesAddDelegate;
        
        public Outlook.ApplicationEvents_ReminderEventHandler m_ReminderDelegate;
        
        public Outlook.ApplicationEvents_NewMailEventHandler m_NewMailDelegate;
        
        public Outlook.ApplicationEvents_ItemSendEventHandler m_ItemSendDelegate;
        
        /// <summary>
        /// Cookie for this sink's connection-point subscription; the constructor sets it to 0, and
        /// the code here never changes it.
        /// </summary>
        public int m_dwCookie;
        
        public void Quit() {
            if ((this.m_QuitDelegate != null)) {
                this.m_QuitDelegate();
            }
        }
        
        public void Startup() {
            if ((this.m_StartupDelegate != null)) {
                this.m_StartupDelegate();
            }
        }
        
        public void OptionsPagesAdd(Outlook.PropertyPages a) {
            if ((this.m_OptionsPagesAddDelegate != null)) {
                this.m_OptionsPagesAddDelegate(a);
            }
        }
        
        public void Reminder(object a) {
            if ((this.m_ReminderDelegate != null)) {
                this.m_ReminderDelegate(a);
            }
        }
        
        public void NewMail() {
            if ((this.m_NewMailDelegate != null)) {
                this.m_NewMailDelegate();
            }
        }
        
        /// <summary>
        /// The bool is passed by ref so a handler can set it and the caller sees the new value;
        /// with no handler attached it stays exactly as the caller passed it.
        /// </summary>
        public void ItemSend(object a, ref bool b) {
            if ((this.m_ItemSendDelegate != null)) {
                this.m_ItemSendDelegate(a, ref b);
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can create a sink; every handler starts unset
        /// and the cookie starts at 0.
        /// </summary>
        internal ApplicationEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_QuitDelegate = null;
            this.m_StartupDelegate = null;
            this.m_OptionsPagesAddDelegate = null;
            this.m_ReminderDelegate = null;
            this.m_NewMailDelegate = null;
            this.m_ItemSendDelegate = null;
        }
    }
    
    /// <summary>
    ///ApplicationEvents_10_SinkHelper 
    ///</summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ApplicationEvents_10_SinkHelper : Outlook.ApplicationEvents_10 {
        
        public Outlook.ApplicationEvents_10_MAPILogonCompleteEventHandler m_MAPILogonCompleteDelegate;
        
        public Outlook.ApplicationEvents_10_AdvancedSearchStoppedEventHandler m_AdvancedSearchStoppedDelegate;
        
        public Outlook.ApplicationEvents_10_AdvancedSearchCompleteEventHandler m_AdvancedSearchCompleteDelegate;
        
        public Outlook.ApplicationEvents_10_QuitEventHandler m_QuitDelegate;
        
        public Outlook.ApplicationEvents_10_StartupEventHandler m_StartupDelegate;
        
        public Outlook.ApplicationEvents_10_OptionsPagesAddEventHandler m_OptionsPagesAddDelegate;
        
        public Outlook.ApplicationEvents_10_ReminderEventHandler m_ReminderDelegate;
        
        public Outlook.ApplicationEvents_10_NewMailEventHandler m_NewMailDelegate;
        
        public Outlook.ApplicationEvents_10_ItemSendEventHandler m_ItemSendDelegate;
        
        public int m_dwCookie;
        
        public void MAPILogonComplete() {
            if ((this.m_MAPILogonCompleteDelegate != null)) {
                this.m_MAPILogonCompleteDelegate();
            }
        }
        
        /// <summary>
        /// The same Search object is passed straight through to the handler, and nothing is done
        /// when no handler is attached.
        /// </summary>
        public void AdvancedSearchStopped(Outlook.Search a) {
            if ((this.m_AdvancedSearchStoppedDelegate != null)) {
                this.m_AdvancedSearchStoppedDelegate(a);
            }
        }
        
        public void AdvancedSearchComplete(Outlook.Search a) {
            if ((this.m_AdvancedSearchCompleteDelegate != null)) {
                this.m_AdvancedSearchCompleteDelegate(a);
            }
        }
        
        /// <summary>
        /// With no handler attached this returns 0; otherwise the handler's own return value is
        /// passed back unchanged. The other int-returning methods below follow the same rule.
        /// </summary>
        public int Quit() {
            if ((this.m_QuitDelegate != null)) {
                return this.m_QuitDelegate();
            }
            return 0;
        }
        
        public int Startup() {
            if ((this.m_StartupDelegate != null)) {
                return this.m_StartupDelegate();
            }
            return 0;
        }
        
        public int OptionsPagesAdd(Outlook.PropertyPages a) {
            if ((this.m_OptionsPagesAddDelegate != null)) {
                return this.m_OptionsPagesAddDelegate(a);
            }
            return 0;
        }
        
        public int Reminder(object a) {
            if ((this.m_ReminderDelegate != null)) {
                return this.m_ReminderDelegate(a);
            }
            return 0;
        }
        
        public int NewMail() {
            if ((this.m_NewMailDelegate != null)) {
                return this.m_NewMailDelegate();
            }
            return 0;
        }
        
        /// <summary>
        /// The handler runs before the return, so any change it makes to b is already visible to
        /// the caller when its int result is returned.
        /// </summary>
        public int ItemSend(object a, ref bool b) {
            if ((this.m_ItemSendDelegate != null)) {
                return this.m_ItemSendDelegate(a, ref b);
            }
            return 0;
        }
        
        /// <summary>
        /// All nine handler fields start null, so each event is ignored until a handler is set on
        /// its field.
        /// </summary>
        internal ApplicationEvents_10_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_MAPILogonCompleteDelegate = null;
            this.m_AdvancedSearchStoppedDelegate = null;
            this.m_AdvancedSearchCompleteDelegate = null;
            this.m_QuitDelegate = null;
            this.m_StartupDelegate = null;
            this.m_OptionsPagesAddDelegate = null;
            this.m_ReminderDelegate = null;
            this.m_NewMailDelegate = null;
            this.m_ItemSendDelegate = null;
        }
    }
}
#pragma warning restore 1591

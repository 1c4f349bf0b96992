/*
 * Receives callbacks as a COM event sink and forwards each one to the delegate stored in the
 * matching public field. Reminders creates one helper per added handler, sets one delegate field
 * on it plus the cookie returned by Advise, and keeps it in its helper list. So on any given
 * helper, each callback either calls that one handler or does nothing.
 */
namespace Outlook
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ReminderCollectionEvents_SinkHelper: ReminderCollectionEvents
    {
        public void Snooze(_Reminder a)
        {
            // The null check lets every helper accept all six callbacks while only the one whose
            // field was set runs a handler; it also covers a callback that arrives after Advise
            // but before the owner assigns the delegate.
            if(this.m_SnoozeDelegate != null)
            {
                this.m_SnoozeDelegate(a);
                return;
            }
        }

        public void ReminderRemove()
        {
            if(this.m_ReminderRemoveDelegate != null)
            {
                this.m_ReminderRemoveDelegate();
                return;
            }
        }

        public void ReminderFire(_Reminder a)
        {
            if(this.m_ReminderFireDelegate != null)
            {
                this.m_ReminderFireDelegate(a);
                return;
            }
        }

        public void ReminderChange(_Reminder a)
        {
            if(this.m_ReminderChangeDelegate != null)
            {
                this.m_ReminderChangeDelegate(a);
                return;
            }
        }

        public void ReminderAdd(_Reminder a)
        {
            if(this.m_ReminderAddDelegate != null)
            {
                this.m_ReminderAddDelegate(a);
                return;
            }
        }

        /// <summary>
        /// The flag is passed by reference, so a value the handler writes into it goes back to
        /// whoever invoked this callback.
        /// </summary>
        public void BeforeReminderShow(ref bool a)
        {
            if(this.m_BeforeReminderShowDelegate != null)
            {
                this.m_BeforeReminderShowDelegate(ref a);
                return;
            }
        }

        public ReminderCollectionEvents_SnoozeEventHandler m_SnoozeDelegate;
        public ReminderCollectionEvents_ReminderRemoveEventHandler m_ReminderRemoveDelegate;
        public ReminderCollectionEvents_ReminderFireEventHandler m_ReminderFireDelegate;
        public ReminderCollectionEvents_ReminderChangeEventHandler m_ReminderChangeDelegate;
        public ReminderCollectionEvents_ReminderAddEventHandler m_ReminderAddDelegate;
        public ReminderCollectionEvents_BeforeReminderShowEventHandler m_BeforeReminderShowDelegate;
        /// <summary>
        /// Cookie returned by Advise; the owning collection hands it to Unadvise when this helper's
        /// handler is removed.
        /// </summary>
        public int m_dwCookie;

        internal ReminderCollectionEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_SnoozeDelegate = null;
            this.m_ReminderRemoveDelegate = null;
            this.m_ReminderFireDelegate = null;
            this.m_ReminderChangeDelegate = null;
            this.m_ReminderAddDelegate = null;
            this.m_BeforeReminderShowDelegate = null;
        }
    }
}

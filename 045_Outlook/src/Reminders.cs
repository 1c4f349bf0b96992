/*
 * Exposes six callbacks of a COM connection point as .NET events. The first handler added calls
 * InitReminderCollectionEvents, which finds the connection point and creates the helper list. Each
 * add then advises a new ReminderCollectionEvents_SinkHelper carrying just that handler and lists
 * it; each remove finds the first helper holding an equal delegate, drops it and unadvises its
 * cookie. All six events share one connection point and one list under a lock on the instance, and
 * removing a handler when only one helper remains resets both to null, so the next add starts
 * over.
 */
namespace Outlook
{
    using System.Runtime.InteropServices;
    using System.Threading;
    using System;
    using System.Collections;

    [ClassInterface(ClassInterfaceType.None), Guid("0006f029-0000-0000-c000-000000000046")]
    public class Reminders: __Reminders, ReminderCollectionEvents_Event
    {
        /// <summary>
        /// Runs under the instance lock while the connection point is null. The fields are assigned
        /// only after the cast and lookup return, so if either throws the point stays null and the
        /// next add tries again.
        /// </summary>
        private void InitReminderCollectionEvents()
        {
            UCOMIConnectionPoint connectionPoint = null;
            UCOMIConnectionPointContainer connectionPointContainer = (UCOMIConnectionPointContainer)this;
            // Builds the event interface ID from a fixed 16-byte array; FindConnectionPoint takes
            // it by reference.
            Guid reminderCollectionEventsGuid = new Guid(new byte[] { 
                178, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 70 });
            connectionPointContainer.FindConnectionPoint(ref reminderCollectionEventsGuid, out connectionPoint);
            this.m_ReminderCollectionEventsCP = connectionPoint;
            this.m_aReminderCollectionEventsHelpers = new ArrayList();
        }

        public event ReminderCollectionEvents_SnoozeEventHandler Snooze
        {
            add
            {
                // Locking the instance serializes every add and remove accessor of this object,
                // since all six events share the same connection point and helper list.
                Monitor.Enter(this);
                try
                {
                    // Lazy setup: the connection point is looked up only when the first handler is
                    // added, or again after the last one was removed.
                    if (this.m_ReminderCollectionEventsCP == null)
                    {
                        this.InitReminderCollectionEvents();
                    }
                    // Each handler gets its own sink and its own Advise cookie, so one event with
                    // two handlers means two sinks on the connection point.
                    ReminderCollectionEvents_SinkHelper helper = new ReminderCollectionEvents_SinkHelper();
                    int cookie = 0;
                    // Advise happens before the delegate is stored, and a callback in between
                    // finds a null field and is ignored. If Advise throws, the helper is never
                    // listed and the finally block still releases the lock.
                    this.m_ReminderCollectionEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_SnoozeDelegate = value;
                    // Adding the same delegate twice lists two helpers, so two removes are needed
                    // to detach it fully.
                    this.m_aReminderCollectionEventsHelpers.Add(helper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    // A null list means nothing was ever added or the last helper was already
                    // removed, so count is 0 and the loop does nothing.
                    int count = this.m_aReminderCollectionEventsHelpers == null ? 0 : this.m_aReminderCollectionEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        ReminderCollectionEvents_SinkHelper helper = (ReminderCollectionEvents_SinkHelper)this.m_aReminderCollectionEventsHelpers[i];
                        // Only helpers whose Snooze field is set can match, and Delegate.Equals
                        // compares target and method, so an equal delegate built anew still finds
                        // its helper. A helper added with a null value never matches here.
                        if (helper.m_SnoozeDelegate != null && helper.m_SnoozeDelegate.Equals(value))
                        {
                            // The helper leaves the list first, and the break below keeps the
                            // stale count and index from being used on the shortened list.
                            this.m_aReminderCollectionEventsHelpers.RemoveAt(i);
                            this.m_ReminderCollectionEventsCP.Unadvise(helper.m_dwCookie);
                            // count is the size before removal, so 1 means the list just became
                            // empty. Example: with helpers [Snooze, ReminderFire], removing Snooze
                            // sees count 2 and keeps the point; removing ReminderFire then sees
                            // count 1 and clears both fields, so the next add calls
                            // InitReminderCollectionEvents again.
                            if (count <= 1)
                            {
                                this.m_ReminderCollectionEventsCP = null;
                                this.m_aReminderCollectionEventsHelpers = null;
                            }
                            break;
                        }
                    }
                    // A handler that matches no helper leaves the list and connection point
                    // unchanged.
                    return;
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same add and remove scheme as Snooze; here the helper's ReminderRemove field holds the
        /// handler, which takes no arguments.
        /// </summary>
        public event ReminderCollectionEvents_ReminderRemoveEventHandler ReminderRemove
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ReminderCollectionEventsCP == null)
                    {
                        this.InitReminderCollectionEvents();
                    }
                    ReminderCollectionEvents_SinkHelper helper = new ReminderCollectionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ReminderCollectionEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ReminderRemoveDelegate = value;
                    this.m_aReminderCollectionEventsHelpers.Add(helper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aReminderCollectionEventsHelpers == null ? 0 : this.m_aReminderCollectionEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        ReminderCollectionEvents_SinkHelper helper = (ReminderCollectionEvents_SinkHelper)this.m_aReminderCollectionEventsHelpers[i];
                        // The match checks only the ReminderRemove field, so a helper created for
                        // another event with the same delegate is not taken.
                        if (helper.m_ReminderRemoveDelegate != null && helper.m_ReminderRemoveDelegate.Equals(value))
                        {
                            this.m_aReminderCollectionEventsHelpers.RemoveAt(i);
                            this.m_ReminderCollectionEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_ReminderCollectionEventsCP = null;
                                this.m_aReminderCollectionEventsHelpers = null;
                            }
                            break;
                        }
                    }
                    return;
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Handlers receive the reminder passed to the sink's ReminderFire callback, forwarded
        /// unchanged.
        /// </summary>
        public event ReminderCollectionEvents_ReminderFireEventHandler ReminderFire
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ReminderCollectionEventsCP == null)
                    {
                        this.InitReminderCollectionEvents();
                    }
                    ReminderCollectionEvents_SinkHelper helper = new ReminderCollectionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ReminderCollectionEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ReminderFireDelegate = value;
                    this.m_aReminderCollectionEventsHelpers.Add(helper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aReminderCollectionEventsHelpers == null ? 0 : this.m_aReminderCollectionEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        ReminderCollectionEvents_SinkHelper helper = (ReminderCollectionEvents_SinkHelper)this.m_aReminderCollectionEventsHelpers[i];
                        if (helper.m_ReminderFireDelegate != null && helper.m_ReminderFireDelegate.Equals(value))
                        {
                            this.m_aReminderCollectionEventsHelpers.RemoveAt(i);
                            this.m_ReminderCollectionEventsCP.Unadvise(helper.m_dwCookie);
                            // The reset depends on the total number of helpers across all six
                            // events, not only ReminderFire ones: a lone ReminderFire helper
                            // clears the point, while one among other subscribers keeps it.
                            if (count <= 1)
                            {
                                this.m_ReminderCollectionEventsCP = null;
                                this.m_aReminderCollectionEventsHelpers = null;
                            }
                            break;
                        }
                    }
                    return;
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Handlers receive the reminder passed to the sink's ReminderChange callback.
        /// </summary>
        public event ReminderCollectionEvents_ReminderChangeEventHandler ReminderChange
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ReminderCollectionEventsCP == null)
                    {
                        this.InitReminderCollectionEvents();
                    }
                    ReminderCollectionEvents_SinkHelper helper = new ReminderCollectionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ReminderCollectionEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ReminderChangeDelegate = value;
                    this.m_aReminderCollectionEventsHelpers.Add(helper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aReminderCollectionEventsHelpers == null ? 0 : this.m_aReminderCollectionEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        ReminderCollectionEvents_SinkHelper helper = (ReminderCollectionEvents_SinkHelper)this.m_aReminderCollectionEventsHelpers[i];
                        if (helper.m_ReminderChangeDelegate != null && helper.m_ReminderChangeDelegate.Equals(value))
                        {
                            this.m_aReminderCollectionEventsHelpers.RemoveAt(i);
                            this.m_ReminderCollectionEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_ReminderCollectionEventsCP = null;
                                this.m_aReminderCollectionEventsHelpers = null;
                            }
                            break;
                        }
                    }
                    return;
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Handlers receive the reminder passed to the sink's ReminderAdd callback; each add
        /// accessor call makes one more sink on the shared point.
        /// </summary>
        public event ReminderCollectionEvents_ReminderAddEventHandler ReminderAdd
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ReminderCollectionEventsCP == null)
                    {
                        this.InitReminderCollectionEvents();
                    }
                    ReminderCollectionEvents_SinkHelper helper = new ReminderCollectionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ReminderCollectionEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ReminderAddDelegate = value;
                    this.m_aReminderCollectionEventsHelpers.Add(helper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aReminderCollectionEventsHelpers == null ? 0 : this.m_aReminderCollectionEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        ReminderCollectionEvents_SinkHelper helper = (ReminderCollectionEvents_SinkHelper)this.m_aReminderCollectionEventsHelpers[i];
                        if (helper.m_ReminderAddDelegate != null && helper.m_ReminderAddDelegate.Equals(value))
                        {
                            this.m_aReminderCollectionEventsHelpers.RemoveAt(i);
                            // The cookie recorded at add time identifies this sink to the
                            // connection point, so only this helper's subscription ends.
                            this.m_ReminderCollectionEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_ReminderCollectionEventsCP = null;
                                this.m_aReminderCollectionEventsHelpers = null;
                            }
                            break;
                        }
                    }
                    return;
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Handlers get the flag by reference through the sink, so a value they set is handed back
        /// to the sink's caller.
        /// </summary>
        public event ReminderCollectionEvents_BeforeReminderShowEventHandler BeforeReminderShow
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ReminderCollectionEventsCP == null)
                    {
                        this.InitReminderCollectionEvents();
                    }
                    ReminderCollectionEvents_SinkHelper helper = new ReminderCollectionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ReminderCollectionEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_BeforeReminderShowDelegate = value;
                    this.m_aReminderCollectionEventsHelpers.Add(helper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    int count = this.m_aReminderCollectionEventsHelpers == null ? 0 : this.m_aReminderCollectionEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        ReminderCollectionEvents_SinkHelper helper = (ReminderCollectionEvents_SinkHelper)this.m_aReminderCollectionEventsHelpers[i];
                        if (helper.m_BeforeReminderShowDelegate != null && helper.m_BeforeReminderShowDelegate.Equals(value))
                        {
                            this.m_aReminderCollectionEventsHelpers.RemoveAt(i);
                            this.m_ReminderCollectionEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_ReminderCollectionEventsCP = null;
                                this.m_aReminderCollectionEventsHelpers = null;
                            }
                            break;
                        }
                    }
                    return;
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        internal Reminders()
        {
        }

        /// <summary>
        /// Only suppresses finalization; advised sinks stay connected until their handlers are
        /// removed through the event accessors.
        /// </summary>
        public virtual void Dispose()
        {
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Shared by all six events: the sinks currently advised, in the order added; null until
        /// the first add and after the last remove.
        /// </summary>
        private ArrayList m_aReminderCollectionEventsHelpers;
        /// <summary>
        /// Connection point found by InitReminderCollectionEvents; every add accessor checks it for
        /// null to decide whether to initialize.
        /// </summary>
        private UCOMIConnectionPoint m_ReminderCollectionEventsCP;
    }
}

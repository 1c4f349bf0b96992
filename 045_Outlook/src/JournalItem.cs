/*
 * Exposes the COM events of a journal item as ordinary .NET events by subscribing through two COM
 * connection points, one for each event interface. Adding a handler finds the matching connection
 * point on first use, wraps the delegate in a new sink helper, advises that sink and keeps it in a
 * list along with its cookie. Removing a handler finds the first sink holding an equal delegate,
 * drops it and unadvises its cookie. When the last sink of an interface goes, that interface's
 * connection point and list are both cleared, so the next add looks them up again. Every add and
 * remove accessor locks on the instance.
 */
namespace Outlook
{

    /// <summary>
    /// Gives the class its COM identity. ClassInterfaceType.None means no class interface is
    /// generated, so COM clients see the object only through the interfaces it implements.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("00061037-0000-0000-c000-000000000046")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class JournalItem : 
        __JournalItem, 
        ItemEvents_Event, 
        ItemEvents_10_Event
    {
        
        /// <summary>
        /// Sink helpers advised on the first connection point, one per subscribed handler, oldest
        /// first. The field is null until the first add, and it goes back to null together with the
        /// connection point when the last sink is removed. Remove accessors treat null as an empty
        /// list.
        /// </summary>
        private System.Collections.ArrayList m_aItemEventsHelpers;

        /// <summary>
        /// Connection point for the first event interface; null means it was never looked up or has
        /// been torn down. Add accessors test only this field, not the list, before using both,
        /// which works because the two fields are set and cleared together.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEventsCP;

        /// <summary>
        /// Sink helpers advised on the second connection point. This list is kept apart from the
        /// first one, so its count, and its teardown when it reaches zero, never depend on
        /// subscriptions to the other interface.
        /// </summary>
        private System.Collections.ArrayList m_aItemEvents_10Helpers;

        /// <summary>
        /// Connection point for the second event interface. It is found, used and cleared exactly
        /// like the first one, but it is a separate object with its own cookies.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEvents_10CP;

        /// <summary>
        /// Looks up the connection point for the first event interface and starts an empty sink
        /// list. Every caller holds the instance lock and calls it only while the connection point
        /// is null, so a list that still holds advised sinks is never replaced.
        /// </summary>
        private void InitItemEvents()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // The cast asks this object for its container interface. If the object does not
            // support it, an InvalidCastException leaves the calling accessor before either field
            // changes, and the accessor's finally block releases the lock.
            System.Runtime.InteropServices.UCOMIConnectionPointContainer pCPC = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(this));
            // Interface identifier of the event interface that the ItemEvents sinks are advised
            // for. The sinks created in the add accessors are handed to the point found with this
            // identifier, so the two must agree.
            System.Guid GUID_ItemEvents = new System.Guid("0006303a-0000-0000-c000-000000000046");
            // The point comes back through the out parameter. A failing result surfaces as an
            // exception through interop, which leaves both fields as they were.
            pCPC.FindConnectionPoint(ref GUID_ItemEvents, out pCP);
            // The connection point is stored before the list is created, and no call comes between
            // the two steps. After a normal return, neither field is null.
            this.m_ItemEventsCP = pCP;
            this.m_aItemEventsHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each handler added here gets its own advised sink, and only the BeforeAttachmentSave
        /// slot of that sink holds the delegate.
        /// </summary>
        public virtual event ItemEvents_BeforeAttachmentSaveEventHandler BeforeAttachmentSave
        {
            add
            {
                // Locks on the instance itself. Every add and remove for both interfaces takes
                // this same lock, so lazy setup, list changes and teardown never interleave across
                // threads.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Lazy setup: the connection point is found on the first subscription, and
                    // again after the last subscription was removed.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    // A new sink per handler rather than one shared sink. Removing a handler then
                    // means unadvising only that sink's cookie, and the other subscriptions stay
                    // connected.
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // Advise runs before anything is stored. If it throws, the sink never reaches
                    // the list, and the finally block still releases the lock.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    // The cookie identifies this connection on the point. It is the only value the
                    // matching Unadvise needs later.
                    eventSink.m_dwCookie = cookie;
                    // Only this event's slot is filled. The remove accessors of the other events
                    // check their own slots, so they never pick this sink.
                    eventSink.m_BeforeAttachmentSaveDelegate = value;
                    // The list keeps the sink referenced and lets remove find it, together with
                    // its cookie, by delegate.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // c counts every sink on this connection point, for any event, not just this
                    // one. A null list, meaning never subscribed or already torn down, counts as
                    // 0, and nothing happens.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // Matches by delegate equality, so a newly built delegate with the
                            // same target and method removes the subscription. A delegate that was
                            // never added matches nothing, and the call changes nothing.
                            if (((eventSink.m_BeforeAttachmentSaveDelegate != null) 
                                        && eventSink.m_BeforeAttachmentSaveDelegate.Equals(value)))
                            {
                                // The sink leaves the list before Unadvise runs. If Unadvise
                                // throws, the sink is already gone from the list.
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // c is the count read before RemoveAt, so c > 1 means at least one
                                // sink, for any event of this interface, is still advised after
                                // this removal.
                                if ((c > 1))
                                {
                                    // Stops after the first match, so each remove call drops at
                                    // most one sink and the loop never runs on the shifted list.
                                    // If the same handler was added twice, there are two sinks and
                                    // two cookies, and it takes two removes to drop both.
                                    break;
                                }
                                // Reached only when c was 1, meaning this was the last sink of any
                                // event on this point. Both fields are cleared so that the next
                                // add looks the point up again.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Uses the same subscription scheme, filling the AttachmentRead slot of its sink. These
        /// sinks share the list and the connection point with every other event of the first
        /// interface.
        /// </summary>
        public virtual event ItemEvents_AttachmentReadEventHandler AttachmentRead
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Worked case: subscribe BeforeAttachmentSave, then AttachmentRead. The point
                    // is looked up only once, because the second add finds the field already set,
                    // and the list ends up holding 2 sinks.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // The sink is advised on the point already found, whichever event caused the
                    // lookup.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_AttachmentReadDelegate = value;
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Continuing that case: removing the AttachmentRead handler reads c = 2,
                    // removes its sink, and keeps the point, because the BeforeAttachmentSave sink
                    // is still advised.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // A sink made for another event leaves this slot unassigned by the add
                            // code, so the null check passes over it before Equals is called.
                            if (((eventSink.m_AttachmentReadDelegate != null) 
                                        && eventSink.m_AttachmentReadDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                if ((c > 1))
                                {
                                    break;
                                }
                                // Only one sink existed, and it has just been unadvised, so
                                // nothing remains on the point that still needs its cookie.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the AttachmentAdd slot through the first interface's connection point, with
        /// one advised sink for each added handler.
        /// </summary>
        public virtual event ItemEvents_AttachmentAddEventHandler AttachmentAdd
        {
            add
            {
                // The lock is held across the COM calls as well. A concurrent remove therefore
                // cannot null the fields between the null check and Advise.
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // The initial 0 in cookie is overwritten by Advise's out parameter, and the
                    // value Advise writes is the one stored.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_AttachmentAddDelegate = value;
                    // Sinks are appended, so the list order is subscription order, and remove
                    // scans it from index 0, oldest first.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Zero-count guard: with no list there is nothing to unadvise, and the
                    // connection point field is never read.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // Passing null as value finds nothing, because a stored non-null
                            // delegate never equals null. The list and the point stay as they
                            // were.
                            if (((eventSink.m_AttachmentAddDelegate != null) 
                                        && eventSink.m_AttachmentAddDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                // Unadvise uses the cookie saved at add time, which disconnects
                                // exactly this sink and no other.
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                if ((c > 1))
                                {
                                    break;
                                }
                                // Teardown example: a single AttachmentAdd handler gives c = 1.
                                // Removing it unadvises the handler's sink and nulls both fields,
                                // so a later add of any first-interface event calls InitItemEvents
                                // again.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the BeforeCheckNames slot through the first interface's connection point, one
        /// sink per handler.
        /// </summary>
        public virtual event ItemEvents_BeforeCheckNamesEventHandler BeforeCheckNames
        {
            add
            {
                // The finally block below pairs with this Enter, so the lock is released even when
                // lookup or Advise throws.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // After a teardown the field is null again, so this check also covers
                    // re-subscribing after every handler was removed.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    // One delegate added to two different events makes two sinks, one per slot.
                    // Removing it from one event leaves the other subscription in place.
                    eventSink.m_BeforeCheckNamesDelegate = value;
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count is read under the lock, so no add or remove on another thread can
                    // change it during the scan.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // Equals on a combined delegate compares invocation lists. A combined
                            // handler is therefore removed only by an equal combination, not by
                            // one of its parts.
                            if (((eventSink.m_BeforeCheckNamesDelegate != null) 
                                        && eventSink.m_BeforeCheckNamesDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // Once one sink has been removed, whether to tear down depends on
                                // the count across the whole interface, not on how many
                                // BeforeCheckNames handlers remain.
                                if ((c > 1))
                                {
                                    break;
                                }
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the Write slot through the first interface's connection point, one sink per
        /// handler.
        /// </summary>
        public virtual event ItemEvents_WriteEventHandler Write
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Setup happens inside the lock, so two threads adding their first handlers at
                    // the same time cannot each look up a point and overwrite the other's list.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // The sink is registered with COM here; the cookie that comes back is needed
                    // to undo this exact registration.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_WriteDelegate = value;
                    // The list entry is the only place this sink's cookie is kept. A sink that is
                    // dropped from the list without Unadvise can no longer be disconnected through
                    // this class.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Example: with three sinks on this point, say Write, Send and Open, c = 3.
                    // Removing Write still leaves two, so the point is kept.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // Only the Write slot is compared, so a Send sink holding the same
                            // delegate instance is not touched.
                            if (((eventSink.m_WriteDelegate != null) 
                                        && eventSink.m_WriteDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // With c = 3 this takes the early break, and the list drops to 2.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // This runs only for the final sink, and it clears the connection
                                // point and the list in the same step.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the Send slot through the first interface's connection point, one sink per
        /// handler.
        /// </summary>
        public virtual event ItemEvents_SendEventHandler Send
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Reuses the point when any first-interface event already has a subscriber.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // Advise may throw, for example if the point refuses the sink. In that case
                    // the sink is discarded and the list keeps its previous count.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_SendDelegate = value;
                    // The sink is added only after both the cookie and the delegate have been
                    // stored on it, so every sink in the list carries a usable cookie.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count is taken once, before any removal. The loop bound stays valid
                    // because the loop breaks right after the single RemoveAt.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // The first sink whose Send slot equals value wins, so the oldest
                            // matching subscription is the one removed.
                            if (((eventSink.m_SendDelegate != null) 
                                        && eventSink.m_SendDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // With c > 1 the point stays connected for the sinks that remain.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // Clearing the point here is what lets the next add of any
                                // first-interface event call InitItemEvents again.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the ReplyAll slot through the first interface's connection point, one sink
        /// per handler.
        /// </summary>
        public virtual new event ItemEvents_ReplyAllEventHandler ReplyAll
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The null check and the lookup form one step under the lock.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // Each Advise gives a separate connection with its own cookie, even when the
                    // same handler is added again.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_ReplyAllDelegate = value;
                    // Duplicate adds are not merged: each one appends its own sink.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Example: adding one ReplyAll handler twice gives c = 2. The first remove
                    // drops one sink and keeps the point, and the second remove finds c = 1 and
                    // tears down.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // A sink whose ReplyAll slot is null was made for another event and is
                            // skipped without calling Equals.
                            if (((eventSink.m_ReplyAllDelegate != null) 
                                        && eventSink.m_ReplyAllDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // Teardown waits until the very last sink of any first-interface
                                // event is gone.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // After this, the list is null, and a further remove reads c = 0
                                // and returns at once.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the Reply slot through the first interface's connection point, one sink per
        /// handler.
        /// </summary>
        public virtual new event ItemEvents_ReplyEventHandler Reply
        {
            add
            {
                // This lock also serializes against the second interface's accessors, because
                // every accessor locks on the same instance.
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    // The sink is created for this handler alone and never shared with another
                    // subscription.
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // A cookie of 0 only means Advise did not write one; the stored value is
                    // always whatever Advise produced.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_ReplyDelegate = value;
                    // The list now holds one more sink, and a later remove needs to find it among
                    // all events' sinks.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // A list that was torn down or never created gives c = 0, so remove before any
                    // add is harmless.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // Removing a Reply handler that was never added leaves every sink in
                            // place.
                            if (((eventSink.m_ReplyDelegate != null) 
                                        && eventSink.m_ReplyDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // When other sinks remain, the loop exits here and their cookies
                                // stay valid.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // When this was the only sink, its removal disconnects the point
                                // entirely.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the Read slot through the first interface's connection point, one sink per
        /// handler.
        /// </summary>
        public virtual event ItemEvents_ReadEventHandler Read
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // First subscription example: a new item with no handlers has a null point, so
                    // adding Read runs InitItemEvents, and the list grows from 0 to 1.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // The point found above receives the sink; the sink's own interface must match
                    // the identifier used in InitItemEvents.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_ReadDelegate = value;
                    // The list grows by exactly one sink per successful add.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // In that example, removing Read reads c = 1, unadvises the sink, and returns
                    // the item to its starting state with both fields null.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // Equality, not reference identity, decides the match, so an equal
                            // delegate created again also removes the subscription.
                            if (((eventSink.m_ReadDelegate != null) 
                                        && eventSink.m_ReadDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // A count above 1 means some handler still needs the point.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // Here c was 1, so after Unadvise no sink remains on this point.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the PropertyChange slot through the first interface's connection point, one
        /// sink per handler.
        /// </summary>
        public virtual event ItemEvents_PropertyChangeEventHandler PropertyChange
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The lookup happens at most once per period in which at least one sink is
                    // advised.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // If Advise fails, the finally block releases the lock, and the new sink is
                    // unreferenced and discarded.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_PropertyChangeDelegate = value;
                    // The sink is kept only after it has been advised successfully.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count includes sinks of every first-interface event, so it cannot tell
                    // how many PropertyChange handlers exist.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // The slot null check keeps Equals from being called on a null slot of
                            // a sink made for another event.
                            if (((eventSink.m_PropertyChangeDelegate != null) 
                                        && eventSink.m_PropertyChangeDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // Each remove call affects at most one sink, whether it breaks
                                // here or tears down below.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // A fresh add after this runs InitItemEvents before it calls
                                // Advise.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the Close slot through the first interface's connection point, one sink per
        /// handler.
        /// </summary>
        public virtual new event ItemEvents_CloseEventHandler Close
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The connection point is shared by all first-interface events; this event
                    // only looks it up when it is missing.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // The cookie returned here is saved on the sink in the next step, before the
                    // sink is placed in the list.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_CloseDelegate = value;
                    // After this, the Close handler can be found again by comparing delegates in
                    // the Close remove accessor.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Read under the instance lock, like every other access to these fields.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // Only the Close slot counts here, even though the list mixes sinks
                            // from every event of this interface.
                            if (((eventSink.m_CloseDelegate != null) 
                                        && eventSink.m_CloseDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // Example: Close and Open are subscribed. Removing Close reads c =
                                // 2, and the Open subscription keeps the point alive.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // Only when Close held the sole sink does the interface
                                // disconnect.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the Forward slot through the first interface's connection point, one sink per
        /// handler.
        /// </summary>
        public virtual new event ItemEvents_ForwardEventHandler Forward
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The point may have been nulled by an earlier remove, and this check restores
                    // it.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // The sink is connected before the list changes.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_ForwardDelegate = value;
                    // The sink goes at the end of the list, after every earlier subscription.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // No sink exists when this is 0, so the body is skipped.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // The first equal Forward delegate in list order is the one removed.
                            if (((eventSink.m_ForwardDelegate != null) 
                                        && eventSink.m_ForwardDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // A remaining sink of any kind prevents teardown.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // The last sink is gone, so the shared point and list are dropped.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the CustomPropertyChange slot through the first interface's connection point,
        /// one sink per handler.
        /// </summary>
        public virtual event ItemEvents_CustomPropertyChangeEventHandler CustomPropertyChange
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Lazily initializes shared state that the add accessors of the other thirteen
                    // first-interface events also use.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // A new connection with its own cookie is made for this handler.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_CustomPropertyChangeDelegate = value;
                    // This appends the sink that remove will later find by its
                    // CustomPropertyChange slot.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // c = 0 covers both a never-created list and a torn-down one.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // A null value matches nothing, because the stored slot is non-null.
                            if (((eventSink.m_CustomPropertyChangeDelegate != null) 
                                        && eventSink.m_CustomPropertyChangeDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // The early break keeps the point and list for the sinks that
                                // remain.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // The point is released only when this remove takes away the final
                                // sink.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the CustomAction slot through the first interface's connection point, one
        /// sink per handler.
        /// </summary>
        public virtual event ItemEvents_CustomActionEventHandler CustomAction
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The lookup runs under the lock that the finally block releases.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // A failure here leaves the list exactly as it was before the call.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_CustomActionDelegate = value;
                    // The count grows by one, and a later remove on any event sees the larger c.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // With 5 sinks registered, c = 5, and removing a CustomAction handler leaves 4
                    // without touching the point.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // This compares only the CustomAction slot of each sink.
                            if (((eventSink.m_CustomActionDelegate != null) 
                                        && eventSink.m_CustomActionDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // The early break also stops the loop from reading past the entry
                                // removed at index i.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // A count of 1 before removal means the list is now empty, so it
                                // is dropped along with the point.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscribes the Open slot through the first interface's connection point, one sink per
        /// handler.
        /// </summary>
        public virtual event ItemEvents_OpenEventHandler Open
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The null point case covers both a new item and one whose handlers were all
                    // removed.
                    if ((this.m_ItemEventsCP == null))
                    {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper eventSink = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // The handler is connected through its own sink and cookie.
                    this.m_ItemEventsCP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_OpenDelegate = value;
                    // The list is the record of every live subscription on the first interface.
                    this.m_aItemEventsHelpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count is read under the same lock as every add.
                    int c = ((this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_SinkHelper eventSink = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                            // The first equal Open delegate in subscription order is the one
                            // removed.
                            if (((eventSink.m_OpenDelegate != null) 
                                        && eventSink.m_OpenDelegate.Equals(value)))
                            {
                                this.m_aItemEventsHelpers.RemoveAt(i);
                                this.m_ItemEventsCP.Unadvise(eventSink.m_dwCookie);
                                // Other sinks remain, so the point stays connected.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // No sinks are left, so both fields return to their initial null
                                // state.
                                this.m_ItemEventsCP = null;
                                this.m_aItemEventsHelpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same lookup as InitItemEvents, but for the second event interface and its own fields. It
        /// runs only under the instance lock while m_ItemEvents_10CP is null.
        /// </summary>
        private void InitItemEvents_10()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // If this object lacks the container interface, the cast throws and no field changes.
            System.Runtime.InteropServices.UCOMIConnectionPointContainer pCPC = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(this));
            // Identifier of the second event interface, which the ItemEvents_10 sinks are advised
            // against.
            System.Guid GUID_ItemEvents_10 = new System.Guid("0006302B-0000-0000-C000-000000000046");
            // A lookup failure surfaces as an exception, and the fields keep their previous
            // values.
            pCPC.FindConnectionPoint(ref GUID_ItemEvents_10, out pCP);
            // The point is set before the list is created, with no call in between, so neither
            // field is null after a normal return.
            this.m_ItemEvents_10CP = pCP;
            this.m_aItemEvents_10Helpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// BeforeDelete exists only on the second interface, so it is not prefixed; it subscribes
        /// through m_ItemEvents_10CP, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_BeforeDeleteEventHandler BeforeDelete
        {
            add
            {
                // Shares the instance lock with the first interface's accessors, so all
                // subscription changes on this object run one at a time.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // This checks the second point only; the state of the first point has no
                    // effect here.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    // The sink type matches the second interface, unlike the sinks on the first
                    // point.
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // The returned cookie is meaningful only on this second point, and it is
                    // unadvised on the same point.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_BeforeDeleteDelegate = value;
                    // The sink goes into the second list, whose count is kept separately from the
                    // first.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Counts only sinks of the second interface. Handlers on the first point never
                    // affect this value or the teardown below.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // Matches BeforeDelete delegates by equality, and only on sinks from
                            // the second list.
                            if (((eventSink.m_BeforeDeleteDelegate != null) 
                                        && eventSink.m_BeforeDeleteDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // Other second-interface sinks are still advised, so the point is
                                // kept.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // This disconnects the second interface only; first-interface
                                // subscriptions continue untouched.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// The prefix keeps this event distinct from the BeforeAttachmentSave declared above on the
        /// first interface. The two go through different points and lists, so adding one never adds
        /// the other.
        /// </summary>
        public virtual event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_BeforeAttachmentSave
        {
            add
            {
                // The accessor takes the lock before reading any second-interface field.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Lazy lookup of the second point, done at most once until that point is torn
                    // down.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Connects this handler's sink to the second point only.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_BeforeAttachmentSaveDelegate = value;
                    // The list records the sink, so the handler can later be removed by delegate.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Example: a handler on the first interface's BeforeAttachmentSave and one
                    // here give two lists, each with c = 1. Removing this one tears down only the
                    // second point.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // Only this list's BeforeAttachmentSave slots are compared.
                            if (((eventSink.m_BeforeAttachmentSaveDelegate != null) 
                                        && eventSink.m_BeforeAttachmentSaveDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // More second-interface sinks remain, so the point is kept.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // The last second-interface sink is gone, so the next add here
                                // calls InitItemEvents_10 again.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of AttachmentRead, subscribed through the second interface's point,
        /// one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_AttachmentRead
        {
            add
            {
                // The lock covers the lookup, Advise and the list append as one step.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // An earlier teardown of the second point is undone here on demand.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Each call yields a distinct cookie for this sink.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_AttachmentReadDelegate = value;
                    // Appended after any existing second-interface sinks.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // A null second list reads as 0, so remove is a no-op.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // The first equal AttachmentRead delegate in this list is removed.
                            if (((eventSink.m_AttachmentReadDelegate != null) 
                                        && eventSink.m_AttachmentReadDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // The early break applies whenever sinks of any second-interface
                                // event remain.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // Both second-interface fields are cleared together, keeping them
                                // in step.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of AttachmentAdd on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_AttachmentAdd
        {
            add
            {
                // The same instance lock guards both interfaces' fields.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The second point is found only when no second-interface sink is advised.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // If Advise throws, the second list is unchanged and the lock is released.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_AttachmentAddDelegate = value;
                    // The sink is kept only after it has been advised successfully.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count is taken across every second-interface event.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // A sink made for another second-interface event has this slot
                            // unassigned and is skipped.
                            if (((eventSink.m_AttachmentAddDelegate != null) 
                                        && eventSink.m_AttachmentAddDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // With c = 2, one sink remains after this removal and the point
                                // stays.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // With c = 1, the second point is dropped.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of BeforeCheckNames on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_BeforeCheckNames
        {
            add
            {
                // Matches the first-interface accessors in locking, so both interfaces behave the
                // same under threads.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The shared second point is created on demand.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // The cookie is kept on the sink for the later Unadvise.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_BeforeCheckNamesDelegate = value;
                    // Adding the same handler again appends a second sink instead of reusing the
                    // first.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // No list means nothing to remove.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // The match is by equality on the BeforeCheckNames slot only.
                            if (((eventSink.m_BeforeCheckNamesDelegate != null) 
                                        && eventSink.m_BeforeCheckNamesDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // Remaining sinks still need the point.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // This was the final second-interface sink, so the point and list
                                // are released.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of Write on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_WriteEventHandler ItemEvents_10_Write
        {
            add
            {
                // Taken before the null check so that lookup and use see the same point.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // A missing second point is looked up here.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // The sink is connected, and the returned cookie identifies this subscription.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_WriteDelegate = value;
                    // The sink is recorded for later removal.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Read under the lock, so the count cannot change during the scan.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // Only the Write slot is checked.
                            if (((eventSink.m_WriteDelegate != null) 
                                        && eventSink.m_WriteDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // The point is kept when other sinks remain.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // The point is cleared with the last sink, and the next add will
                                // look it up again.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of Send on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_SendEventHandler ItemEvents_10_Send
        {
            add
            {
                // The lock is released in finally on every path.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Lazy lookup of the second point.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Advise, then store the cookie, as in every add accessor.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_SendDelegate = value;
                    // The append makes the subscription findable by remove.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // c = 0 skips the loop entirely.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // The oldest equal Send subscription is removed first.
                            if (((eventSink.m_SendDelegate != null) 
                                        && eventSink.m_SendDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // Sinks left over, so no teardown.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // No sinks left, so teardown.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of ReplyAll on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_ReplyAll
        {
            add
            {
                // The lock also guards against a concurrent teardown.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Recreates the point after a teardown.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Each handler gets its own connection.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_ReplyAllDelegate = value;
                    // Duplicates stay as separate entries.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count spans all second-interface events.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // Only ReplyAll slots can match.
                            if (((eventSink.m_ReplyAllDelegate != null) 
                                        && eventSink.m_ReplyAllDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // Breaks once a single sink has been removed.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // The last sink has been removed, so the state is reset.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of Reply on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_ReplyEventHandler ItemEvents_10_Reply
        {
            add
            {
                // All accessors serialize on this one lock.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The second point is fetched only when needed.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // The sink is connected, and its cookie is recorded next.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_ReplyDelegate = value;
                    // The sink stays referenced through the list.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // A torn-down list reads as 0.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // Matching is by delegate equality on the Reply slot.
                            if (((eventSink.m_ReplyDelegate != null) 
                                        && eventSink.m_ReplyDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // Other sinks keep the point alive.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // The final sink is gone, so the fields are reset.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of Read on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_ReadEventHandler ItemEvents_10_Read
        {
            add
            {
                // The lock is held until the sink is stored.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Lazy second-point lookup.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Advise failure leaves no trace in the list.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_ReadDelegate = value;
                    // Appended in subscription order.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Count of all second-interface sinks.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // The first matching Read delegate is removed.
                            if (((eventSink.m_ReadDelegate != null) 
                                        && eventSink.m_ReadDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // The point is kept while sinks remain.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // The point is dropped with the last sink.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of PropertyChange on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_PropertyChange
        {
            add
            {
                // Guards the shared second-interface fields.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // On-demand lookup of the second point.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Connects and yields the cookie.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_PropertyChangeDelegate = value;
                    // The sink is kept for removal.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // 0 when the list is absent.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // Compares the PropertyChange slot only.
                            if (((eventSink.m_PropertyChangeDelegate != null) 
                                        && eventSink.m_PropertyChangeDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // The break keeps the remaining sinks connected.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // Teardown after the sole sink.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of Close on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_CloseEventHandler ItemEvents_10_Close
        {
            add
            {
                // Same lock as all other accessors.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Lazily finds the second point.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // The cookie is tied to this sink on the second point.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_CloseDelegate = value;
                    // Recorded in the second list.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count is taken before removal.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // Only Close slots match.
                            if (((eventSink.m_CloseDelegate != null) 
                                        && eventSink.m_CloseDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // Sinks remain, so the point stays.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // None remain, so the point goes.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of Forward on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_ForwardEventHandler ItemEvents_10_Forward
        {
            add
            {
                // Serializes with every other subscription change on this object.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The second point is found if missing.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // One connection per handler.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_ForwardDelegate = value;
                    // Appended to the second list.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Zero skips the removal.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // The oldest equal Forward delegate is removed.
                            if (((eventSink.m_ForwardDelegate != null) 
                                        && eventSink.m_ForwardDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // The point stays while other sinks exist.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // The point is released with the last sink.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of CustomPropertyChange on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_CustomPropertyChange
        {
            add
            {
                // The lock spans the whole add.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The second point is created on demand.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // The sink is advised on the second point.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_CustomPropertyChangeDelegate = value;
                    // The sink is kept for later removal.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Counts all second-interface sinks.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // Matches on the CustomPropertyChange slot.
                            if (((eventSink.m_CustomPropertyChangeDelegate != null) 
                                        && eventSink.m_CustomPropertyChangeDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // Other sinks remain.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // Final sink removed, so the fields are reset.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of CustomAction on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_CustomActionEventHandler ItemEvents_10_CustomAction
        {
            add
            {
                // Same instance lock.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // On-demand second-point lookup.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Connects this handler's sink.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_CustomActionDelegate = value;
                    // The sink is recorded.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // An absent list gives 0.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // Only CustomAction slots match.
                            if (((eventSink.m_CustomActionDelegate != null) 
                                        && eventSink.m_CustomActionDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // The point is kept for the remaining sinks.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // The last sink is gone, so the fields are cleared.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed counterpart of Open on the second point, one sink per handler.
        /// </summary>
        public virtual event ItemEvents_10_OpenEventHandler ItemEvents_10_Open
        {
            add
            {
                // The lock is released in finally.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Finds the second point when it is missing.
                    if ((this.m_ItemEvents_10CP == null))
                    {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper eventSink = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Advise, with the cookie returned for this sink.
                    this.m_ItemEvents_10CP.Advise(eventSink, out cookie);
                    eventSink.m_dwCookie = cookie;
                    eventSink.m_OpenDelegate = value;
                    // The sink is appended to the second list.
                    this.m_aItemEvents_10Helpers.Add(eventSink);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count is read under the lock.
                    int c = ((this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count);
                    int i = 0;
                    if ((0 < c))
                    {
                        for (; (i < c); i = (i + 1))
                        {
                            ItemEvents_10_SinkHelper eventSink = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                            // The first equal Open delegate is removed.
                            if (((eventSink.m_OpenDelegate != null) 
                                        && eventSink.m_OpenDelegate.Equals(value)))
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(i);
                                this.m_ItemEvents_10CP.Unadvise(eventSink.m_dwCookie);
                                // Other sinks keep the point.
                                if ((c > 1))
                                {
                                    break;
                                }
                                // Sole sink removed, so the second interface is disconnected.
                                this.m_ItemEvents_10CP = null;
                                this.m_aItemEvents_10Helpers = null;
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can create instances. Nothing is set here, so
        /// both connection points and lists start null and are set up on the first add.
        /// </summary>
        internal JournalItem()
        {
        }

        /// <summary>
        /// Runs the object's finalizer at once and then tells the garbage collector not to run it
        /// again.
        /// </summary>
        public virtual void Dispose()
        {
            // Finalize is protected on object, and C# does not allow calling it directly, so it is
            // found by reflection with Instance and NonPublic and invoked on this object with no
            // arguments.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // This must follow the invoke; without it, the finalizer would run a second time when
            // the object is collected.
            System.GC.SuppressFinalize(this);
        }
    }
}

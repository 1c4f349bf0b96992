/*
 * Exposes the COM connection-point events of a report item as ordinary .NET events. Each add
 * accessor wraps the handler in a new sink helper, advises that helper on a connection point that
 * is looked up lazily from this object, and records the helper and its cookie in a list. Each
 * remove accessor finds the first helper holding an equal delegate, drops it from the list and
 * unadvises its cookie. The events form two groups, each with its own connection point and helper
 * list. The last removal in a group resets both to null, so the next add looks the connection
 * point up again, and all accessors serialize on a monitor held on this instance.
 */
namespace Outlook
{
    [System.Runtime.InteropServices.GuidAttribute("00061035-0000-0000-c000-000000000046")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class ReportItem : Outlook.__ReportItem, Outlook.ItemEvents_Event, Outlook.ItemEvents_10_Event
    {
        /// <summary>
        /// Sink helpers for every handler attached through the first event group, one per add call,
        /// kept in order of addition. The list is shared by all fifteen first-group events, so its
        /// Count mixes helpers of different events. It is null before the first add and again after
        /// the group's last removal, and the remove accessors read null as zero helpers.
        /// </summary>
        private System.Collections.ArrayList m_aItemEventsHelpers;
        /// <summary>
        /// Connection point for the first event group, set by InitItemEvents. Add accessors treat
        /// null here as the signal to initialise. Remove accessors clear it in the same step as the
        /// helper list, so a later add after a full tear-down always looks it up again instead of
        /// reusing a stale reference.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEventsCP;

        /// <summary>
        /// Looks up the connection point for the first group by querying this object as a
        /// connection point container, then starts an empty helper list. It is called only from add
        /// accessors, while the monitor is held and the connection point field is null. Calling it
        /// with handlers still attached would replace the list and drop the helpers whose cookies
        /// are needed to unadvise them.
        /// </summary>
        private void InitItemEvents()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // The cast asks this object for the container interface. If it isn't implemented, the
            // cast throws InvalidCastException, which leaves the add accessor after its finally
            // block has released the monitor, with both fields still null.
            System.Runtime.InteropServices.UCOMIConnectionPointContainer pCPC =
              (System.Runtime.InteropServices.UCOMIConnectionPointContainer)this;
            // The interface identifier for this group is built from its parts and passed by
            // reference, because FindConnectionPoint takes it as a ref parameter.
            System.Guid guidItemEvents = new System.Guid(0x0006303A, 0, 0, 0xC0, 0, 0, 0, 0, 0, 0, 0x46);
            // The connection point comes back through the out parameter and is kept in the field
            // only after the call returns. If the call throws, the field stays null and the next
            // add tries the lookup again.
            pCPC.FindConnectionPoint(ref guidItemEvents, out pCP);
            this.m_ItemEventsCP = pCP;
            // A helper list is created only here, so any list in use always belongs to the
            // connection point stored on the line above.
            this.m_aItemEventsHelpers = new System.Collections.ArrayList();
        }
    
        /// <summary>
        /// Each handler added here gets its own sink helper and its own advise connection, so two
        /// handlers mean two registrations on the same point rather than one shared sink. The
        /// helper keeps the delegate in its BeforeAttachmentSave field, and the remove accessor
        /// matches on that field alone.
        /// </summary>
        public virtual event Outlook.ItemEvents_BeforeAttachmentSaveEventHandler BeforeAttachmentSave
        {
            add
            {
                // Locks on this instance. The same monitor guards every add and remove in both
                // groups, so lazy initialisation, advising and list updates never interleave for
                // one ReportItem. Enter comes before the try, so the finally block runs only once
                // the lock is actually held.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Null means that no handler has been added yet, or that the last handler in
                    // this group was removed. In either case the connection point has to be looked
                    // up before Advise can be called.
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    // A new helper is created on every add, even when the same delegate was added
                    // before. Duplicates therefore become separate registrations.
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    // Advise registers the helper with the connection point and returns the cookie
                    // that identifies that registration. The cookie is the only handle Unadvise
                    // accepts later, so it is stored on the helper.
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    // This accessor sets no delegate field on the helper except
                    // BeforeAttachmentSave. That is why remove accessors for other events pass
                    // over this helper: their check on their own field fails.
                    helper.m_BeforeAttachmentSaveDelegate = value;
                    // The helper is appended only after Advise has returned. If Advise throws,
                    // nothing is recorded, and the finally block still releases the monitor.
                    this.m_aItemEventsHelpers.Add(helper);
                }
                finally
                {
                    // Runs even when initialisation or Advise throws, so a failed subscription
                    // does not leave the instance locked for other threads.
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes one subscription: the first helper, in order of addition, whose
            // BeforeAttachmentSave delegate equals the given handler. If the same handler was
            // added twice, one removal leaves the second registration in place.
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // The count is taken once before the loop, and a null list reads as zero.
                    // Removing a handler that was never added, or removing after the group was
                    // torn down, therefore does nothing.
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    // The do-while runs its body once before testing index against count. Without
                    // this guard, zero helpers would mean indexing an empty list.
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            // The null check skips helpers whose BeforeAttachmentSave field is
                            // unset, and it also means a null value never matches. Delegate.Equals
                            // then compares target and method, so a delegate created again from
                            // the same method on the same object still matches the stored one.
                            if ((null != helper.m_BeforeAttachmentSaveDelegate) &&
                              helper.m_BeforeAttachmentSaveDelegate.Equals(value) == true)
                            {
                                // The entry leaves the list before Unadvise is called. The loop
                                // breaks right after, so the shift of later entries down by one
                                // never affects the iteration.
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                // count still holds the size from before RemoveAt, so count <= 1
                                // means the list is now empty. Example: with one Read handler and
                                // this handler attached, count is 2 and the group stays connected.
                                // A later removal of the Read handler sees count 1 and resets both
                                // fields.
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                // Stops at the first match, so index is never used against the
                                // shortened list.
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's AttachmentRead field. Handlers for this event and for
        /// ItemEvents_10_AttachmentRead live in different lists on different connection points, so
        /// removing one never touches the other.
        /// </summary>
        public virtual event Outlook.ItemEvents_AttachmentReadEventHandler AttachmentRead
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Whichever first-group event is subscribed first triggers InitItemEvents.
                    // After that, this check finds the shared connection point already set.
                    // Example: subscribe BeforeAttachmentSave, then AttachmentRead. That gives one
                    // lookup, two Advise calls and a list count of 2.
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_AttachmentReadDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            // Only helpers with a non-null AttachmentRead field are compared. A
                            // BeforeAttachmentSave helper holding the very same delegate object is
                            // therefore left alone here.
                            if ((null != helper.m_AttachmentReadDelegate) &&
                              helper.m_AttachmentReadDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's AttachmentAdd field. The list is shared across the
        /// group, so the count used during removal covers helpers of every first-group event, not
        /// only this one.
        /// </summary>
        public virtual event Outlook.ItemEvents_AttachmentAddEventHandler AttachmentAdd
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    // The cookie is written after Advise returns and before the helper enters the
                    // list. Every listed helper therefore carries the cookie from its own
                    // registration.
                    helper.m_dwCookie = cookie;
                    helper.m_AttachmentAddDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            if ((null != helper.m_AttachmentAddDelegate) &&
                              helper.m_AttachmentAddDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                // Tear-down depends on the group-wide count. If this handler is
                                // the last AttachmentAdd one but a Write handler is still
                                // attached, count is 2 and both fields keep their values.
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's BeforeCheckNames field. Adding the same handler three
        /// times gives three helpers with three cookies, and three removals are needed to unadvise
        /// them all.
        /// </summary>
        public virtual event Outlook.ItemEvents_BeforeCheckNamesEventHandler BeforeCheckNames
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        // Initialisation happens under the monitor, so two threads adding handlers
                        // at once cannot both find the field null and create two lists.
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_BeforeCheckNamesDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            // The scan walks upward from index 0. Among duplicates, the
                            // earliest-added helper is removed and unadvised first.
                            if ((null != helper.m_BeforeCheckNamesDelegate) &&
                              helper.m_BeforeCheckNamesDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's Write field. The add accessor does no duplicate
        /// check, so the number of registrations for a handler equals its add calls minus its
        /// matching removals.
        /// </summary>
        public virtual event Outlook.ItemEvents_WriteEventHandler Write
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    // Only the Write field is assigned, which lets a single helper type serve
                    // every event in the group: the field that is set says which event the helper
                    // was created for.
                    helper.m_WriteDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            // Example: the list holds [Read helper, Write helper, Send helper] and
                            // value is the Write handler. Index 0 fails because this code never
                            // set its Write field, index 1 matches, RemoveAt(1) leaves [Read,
                            // Send], index 1's cookie is unadvised, and since count was 3 the
                            // connection point is kept.
                            if ((null != helper.m_WriteDelegate) &&
                              helper.m_WriteDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's Send field. As with every event here, a handler added
        /// through this accessor can only be taken off through this event's remove accessor,
        /// because the others compare different fields.
        /// </summary>
        public virtual event Outlook.ItemEvents_SendEventHandler Send
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    // Advise is called before any state on this object changes. An exception here
                    // leaves the list and connection point exactly as they were before the add.
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_SendDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            if ((null != helper.m_SendDelegate) &&
                              helper.m_SendDelegate.Equals(value) == true)
                            {
                                // The helper is removed before Unadvise. If Unadvise throws, the
                                // helper is already out of the list, and the finally block still
                                // releases the monitor.
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's ReplyAll field. Adding null advises a helper whose
        /// ReplyAll field is null. Removing null never matches it, because of the null check in the
        /// remove loop.
        /// </summary>
        public virtual event Outlook.ItemEvents_ReplyAllEventHandler ReplyAll
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    // Each add makes its own Advise call, even for handlers of the same event, so
                    // each attached handler costs one registration on the connection point.
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ReplyAllDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            if ((null != helper.m_ReplyAllDelegate) &&
                              helper.m_ReplyAllDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                // If the list held only this ReplyAll helper, count is 1.
                                // RemoveAt(0) empties the list, the cookie is unadvised, and both
                                // fields go back to null.
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's Reply field, separate from ReplyAll. One method
        /// subscribed to both events gets two helpers, and removing it from Reply leaves the
        /// ReplyAll registration untouched.
        /// </summary>
        public virtual event Outlook.ItemEvents_ReplyEventHandler Reply
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ReplyDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            // The match here reads only m_ReplyDelegate. A ReplyAll helper
                            // wrapping the same method is not matched by this loop.
                            if ((null != helper.m_ReplyDelegate) &&
                              helper.m_ReplyDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's Read field. The lock is taken on this, so code
        /// elsewhere that locks the same ReportItem also blocks these accessors until it releases.
        /// </summary>
        public virtual event Outlook.ItemEvents_ReadEventHandler Read
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    // Each helper's cookie is assigned only once, here, right after its own Advise
                    // call.
                    helper.m_dwCookie = cookie;
                    helper.m_ReadDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            // An equal delegate is enough to match; it doesn't have to be the same
                            // delegate instance that was passed to add.
                            if ((null != helper.m_ReadDelegate) &&
                              helper.m_ReadDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's PropertyChange field. This event and
        /// ItemEvents_10_PropertyChange feed different lists, so removal has to go through the
        /// event that was used for adding.
        /// </summary>
        public virtual event Outlook.ItemEvents_PropertyChangeEventHandler PropertyChange
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_PropertyChangeDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            // The loop condition uses the snapshot count. Since the loop breaks
                            // immediately after a RemoveAt, the list never shrinks while index is
                            // still being compared with count.
                            if ((null != helper.m_PropertyChangeDelegate) &&
                              helper.m_PropertyChangeDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's Close field. The new modifier hides an inherited
        /// member named Close, so through a ReportItem reference the name Close refers to this
        /// event.
        /// </summary>
        public virtual new event Outlook.ItemEvents_CloseEventHandler Close
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    // Only the Close field is set, so remove accessors for the other events skip
                    // this helper.
                    helper.m_CloseDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            if ((null != helper.m_CloseDelegate) &&
                              helper.m_CloseDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                // Same tear-down rule as the other events. Removing the group's
                                // only remaining handler, whichever event it belongs to, nulls the
                                // connection point and the list.
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's Forward field. Trace with one helper: count is 1 and
        /// index 0 matches. RemoveAt(0) empties the list, Unadvise releases the registration, and
        /// both fields are nulled, so a later Forward add calls InitItemEvents again and gets a
        /// fresh list.
        /// </summary>
        public virtual event Outlook.ItemEvents_ForwardEventHandler Forward
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ForwardDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            // Helpers for other events fail the null test on Forward and are
                            // passed over, so index simply advances past them.
                            if ((null != helper.m_ForwardDelegate) &&
                              helper.m_ForwardDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's CustomPropertyChange field. If no helper matches on
        /// removal, index runs from 0 to count minus 1 and the loop ends with no Unadvise call,
        /// leaving the list and connection point unchanged.
        /// </summary>
        public virtual event Outlook.ItemEvents_CustomPropertyChangeEventHandler CustomPropertyChange
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    // The delegate is stored after the cookie, while the monitor is still held, so
                    // no remove accessor can see this helper before both are set.
                    helper.m_CustomPropertyChangeDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            if ((null != helper.m_CustomPropertyChangeDelegate) &&
                              helper.m_CustomPropertyChangeDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's CustomAction field. Every add makes exactly one
        /// Advise call and appends one helper, so the list length always equals the number of
        /// successful adds still awaiting removal in this group.
        /// </summary>
        public virtual event Outlook.ItemEvents_CustomActionEventHandler CustomAction
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_CustomActionDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            // The match on m_CustomActionDelegate is the only selector. The
                            // helper's position in the list does not matter, apart from breaking
                            // ties between duplicates in favour of the earliest one.
                            if ((null != helper.m_CustomActionDelegate) &&
                              helper.m_CustomActionDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the helper's Open field. This is the last of the fifteen
        /// first-group events, and all of them share the helper list and connection point
        /// initialised by InitItemEvents.
        /// </summary>
        public virtual event Outlook.ItemEvents_OpenEventHandler Open
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                    {
                        this.InitItemEvents();
                    }
                    Outlook.ItemEvents_SinkHelper helper = new Outlook.ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_OpenDelegate = value;
                    this.m_aItemEventsHelpers.Add(helper);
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
                    int count = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_SinkHelper helper = (Outlook.ItemEvents_SinkHelper)
                              this.m_aItemEventsHelpers[index];
                            // Removing Open handlers in a different order from the one they were
                            // added in is fine, because each removal searches the whole list for
                            // its own delegate.
                            if ((null != helper.m_OpenDelegate) &&
                              helper.m_OpenDelegate.Equals(value) == true)
                            {
                                this.m_aItemEventsHelpers.RemoveAt(index);
                                this.m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEventsCP = null;
                                    this.m_aItemEventsHelpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Sink helpers for the second event group, one per add through any of its sixteen events.
        /// This list is separate from the first group's, so the tear-down counts of the two groups
        /// never affect each other.
        /// </summary>
        private System.Collections.ArrayList m_aItemEvents_10Helpers;
        /// <summary>
        /// Connection point for the second group, set by InitItemEvents_10 and reset to null
        /// together with its helper list when that group's last handler is removed.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEvents_10CP;

        /// <summary>
        /// Same steps as InitItemEvents, but against this group's own interface identifier and
        /// fields. It is called only from second-group add accessors while the monitor is held and
        /// the field is null.
        /// </summary>
        private void InitItemEvents_10()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            System.Runtime.InteropServices.UCOMIConnectionPointContainer pCPC =
              (System.Runtime.InteropServices.UCOMIConnectionPointContainer)this;
            // The identifier passed to FindConnectionPoint here differs from the first group's, so
            // this lookup returns a different connection point.
            System.Guid guidItemEvents_10 = new System.Guid(0x0006302B, 0, 0, 0xC0, 0, 0, 0, 0, 0, 0, 0x46);
            pCPC.FindConnectionPoint(ref guidItemEvents_10, out pCP);
            this.m_ItemEvents_10CP = pCP;
            // A fresh, empty list. Any earlier second-group list was already dropped to null by
            // the last removal before this method could run again.
            this.m_aItemEvents_10Helpers = new System.Collections.ArrayList();
        }
    
        /// <summary>
        /// Stores the handler in the helper's BeforeDelete field. Only the second group has this
        /// event. Its first subscription initialises the second group even if first-group handlers
        /// are already attached.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_BeforeDeleteEventHandler BeforeDelete
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        // Depends only on the second group's field. An initialised first group
                        // does not stop this lookup, and the reverse is also true.
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_BeforeDeleteDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            // Compares against m_BeforeDeleteDelegate on ItemEvents_10_SinkHelper
                            // objects only. First-group helpers are never in this list.
                            if ((null != helper.m_BeforeDeleteDelegate) &&
                              helper.m_BeforeDeleteDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Carries the ItemEvents_10_ prefix because the class already has a first-group event
        /// named BeforeAttachmentSave, and one class cannot declare two events with the same name.
        /// The handler goes into the helper's BeforeAttachmentSave field.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_BeforeAttachmentSave
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // The connection point used is m_ItemEvents_10CP, so this registration is
                    // counted only in the second group's list.
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_BeforeAttachmentSaveDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            if ((null != helper.m_BeforeAttachmentSaveDelegate) &&
                              helper.m_BeforeAttachmentSaveDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                // Example: the second-group list holds one BeforeDelete helper and
                                // this helper, so count is 2. Removing this handler keeps the
                                // group alive, because the BeforeDelete registration is still in
                                // use.
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the AttachmentRead field of a second-group helper. Attaching the
        /// same method to AttachmentRead and to this event yields two helpers in two lists, each
        /// advised on its own connection point.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_AttachmentRead
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Advise here is independent of any first-group registrations, and each
                    // returns its own cookie.
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_AttachmentReadDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            // Only helpers whose AttachmentRead field is set take part in the
                            // match, so second-group helpers for other events are passed over.
                            if ((null != helper.m_AttachmentReadDelegate) &&
                              helper.m_AttachmentReadDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the AttachmentAdd field of a second-group helper. Duplicate adds
        /// produce separate helpers and cookies, and they are removed earliest first.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_AttachmentAdd
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    // The cookie is kept on the helper so that the matching remove can pass it to
                    // this group's Unadvise.
                    helper.m_dwCookie = cookie;
                    helper.m_AttachmentAddDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            if ((null != helper.m_AttachmentAddDelegate) &&
                              helper.m_AttachmentAddDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                // count <= 1 here refers to the second-group list only.
                                // First-group handlers attached at the same time do not keep this
                                // group's connection point alive.
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the BeforeCheckNames field of a second-group helper. Removal
        /// through BeforeCheckNames searches the other list and will not find this registration.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_BeforeCheckNames
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // If this Advise throws, the helper is discarded before it is listed, and
                    // m_ItemEvents_10CP stays set for the next attempt.
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_BeforeCheckNamesDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            // Trace: list [BeforeDelete, BeforeCheckNames, BeforeCheckNames],
                            // value equals both stored delegates. Index 0 is passed over and index
                            // 1 matches and is removed, so the one at index 2 moves to index 1 and
                            // stays attached.
                            if ((null != helper.m_BeforeCheckNamesDelegate) &&
                              helper.m_BeforeCheckNamesDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the Write field of a second-group helper. The monitor on this
        /// instance is the same one the first group uses, so adds in the two groups are serialized
        /// against each other too.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_WriteEventHandler ItemEvents_10_Write
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    // Only m_WriteDelegate is assigned, so this helper matches nothing but an
                    // ItemEvents_10_Write removal.
                    helper.m_WriteDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            if ((null != helper.m_WriteDelegate) &&
                              helper.m_WriteDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                // When count was 1, the list is empty after RemoveAt, so the
                                // second group's list and connection point both go back to null.
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the Send field of a second-group helper. A null handler is advised
        /// like any other, but the null check in the remove loop means a null value never finds it.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_SendEventHandler ItemEvents_10_Send
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    // Stored before the helper is listed, so the remove loop can always read a
                    // valid cookie from any listed helper.
                    helper.m_dwCookie = cookie;
                    helper.m_SendDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            // Delegate.Equals compares method and target, so an equal delegate
                            // created elsewhere still matches the one stored at add time.
                            if ((null != helper.m_SendDelegate) &&
                              helper.m_SendDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the ReplyAll field of a second-group helper. Its registrations are
        /// counted with the other fifteen second-group events when deciding tear-down.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_ReplyAllEventHandler ItemEvents_10_ReplyAll
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    // One cookie per helper. Unadvising it later ends only this registration.
                    helper.m_dwCookie = cookie;
                    helper.m_ReplyAllDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            if ((null != helper.m_ReplyAllDelegate) &&
                              helper.m_ReplyAllDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                // Removing the last ReplyAll handler while other second-group
                                // handlers remain leaves count above 1, so the connection point
                                // and list are kept.
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the Reply field of a second-group helper, separate from both
        /// ReplyAll in this group and Reply in the first group.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_ReplyEventHandler ItemEvents_10_Reply
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // After a full tear-down this is null again, so the next add repeats the
                    // lookup instead of reusing the earlier connection point.
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ReplyDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            // Only m_ReplyDelegate is read. ReplyAll helpers in this list are
                            // never removed by this loop.
                            if ((null != helper.m_ReplyDelegate) &&
                              helper.m_ReplyDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the Read field of a second-group helper. The first-group Read
        /// event is unrelated in bookkeeping, even though both may wrap the same method.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_ReadEventHandler ItemEvents_10_Read
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    // Assigned while the lock is held, together with the cookie, so the helper is
                    // complete when it becomes visible in the list.
                    helper.m_ReadDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            if ((null != helper.m_ReadDelegate) &&
                              helper.m_ReadDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                // Tear-down uses the count from before removal. With the list at 1
                                // before RemoveAt, it ends at 0 and both fields are reset.
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the PropertyChange field of a second-group helper, and removes it
        /// by scanning the second-group list from index 0 for the first equal delegate.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_PropertyChange
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Advise is made against the second group's connection point even when a
                    // first-group PropertyChange handler is already registered.
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_PropertyChangeDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            // If the list is null because the group was torn down, count is 0 and
                            // this comparison is never reached.
                            if ((null != helper.m_PropertyChangeDelegate) &&
                              helper.m_PropertyChangeDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the Close field of a second-group helper. No new modifier is
        /// needed here, because the prefixed name does not collide with an inherited member.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_CloseEventHandler ItemEvents_10_Close
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    // Like every add, this sets a single delegate field, which is the field the
                    // matching remove later compares.
                    helper.m_CloseDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            if ((null != helper.m_CloseDelegate) &&
                              helper.m_CloseDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                // An empty list after this removal resets the group, whether the
                                // helper removed was for Close or any other second-group event.
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the Forward field of a second-group helper. Each add performs its
        /// own Advise, so two adds give two cookies even for an identical delegate.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_ForwardEventHandler ItemEvents_10_Forward
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // The out parameter fills cookie, which is zero only until Advise returns.
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ForwardDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            // Helpers for other events have no Forward delegate set by this code
                            // and fail the null test, so index moves past them.
                            if ((null != helper.m_ForwardDelegate) &&
                              helper.m_ForwardDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the CustomPropertyChange field of a second-group helper. Removing
        /// it does not affect the first-group CustomPropertyChange registration of the same method.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_CustomPropertyChange
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // The registration is on m_ItemEvents_10CP, which is either the point just
                    // found by InitItemEvents_10 or the one kept from an earlier add.
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_CustomPropertyChangeDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            // A value that matches nothing leaves the loop after count iterations
                            // without changes or any Unadvise call.
                            if ((null != helper.m_CustomPropertyChangeDelegate) &&
                              helper.m_CustomPropertyChangeDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the CustomAction field of a second-group helper, following the
        /// same add, match and tear-down rules as the other events in this group.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_CustomActionEventHandler ItemEvents_10_CustomAction
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    // Setting only CustomAction keeps this helper invisible to the other remove
                    // accessors.
                    helper.m_CustomActionDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            if ((null != helper.m_CustomActionDelegate) &&
                              helper.m_CustomActionDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                // Example: three CustomAction adds of one handler give count 3.
                                // The first removal sees count 3, the second count 2, and the
                                // third count 1, which resets the group.
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Stores the handler in the Open field of a second-group helper. This is the last of the
        /// sixteen second-group events, and all of them share the list and connection point set by
        /// InitItemEvents_10.
        /// </summary>
        public virtual event Outlook.ItemEvents_10_OpenEventHandler ItemEvents_10_Open
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                    {
                        this.InitItemEvents_10();
                    }
                    Outlook.ItemEvents_10_SinkHelper helper = new Outlook.ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Independent of the first-group Open event, which advises on the other
                    // connection point.
                    this.m_ItemEvents_10CP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_OpenDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(helper);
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
                    int count = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            Outlook.ItemEvents_10_SinkHelper helper = (Outlook.ItemEvents_10_SinkHelper)
                              this.m_aItemEvents_10Helpers[index];
                            // Matching requires a non-null Open field, so a null value, or a
                            // helper made for another event, never matches.
                            if ((null != helper.m_OpenDelegate) &&
                              helper.m_OpenDelegate.Equals(value) == true)
                            {
                                this.m_aItemEvents_10Helpers.RemoveAt(index);
                                this.m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                                if (count <= 1) 
                                {
                                    this.m_ItemEvents_10CP = null;
                                    this.m_aItemEvents_10Helpers = null;
                                }
                                break;
                            }
                            index++;
                        } while (index < count);
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Internal, so code outside this assembly cannot construct a ReportItem directly. Both
        /// event groups start with null fields and are initialised only by the first add in each
        /// group.
        /// </summary>
        internal ReportItem()
        {
        }

        /// <summary>
        /// Calls Finalize on this object through reflection, then tells the garbage collector not
        /// to finalize it again. It does not touch either helper list or connection point, so
        /// handlers stay registered until they are removed through the events.
        /// </summary>
        public virtual void Dispose()
        {
            // Finalize is protected on object, so it is looked up with NonPublic and Instance
            // binding flags. Invoking that virtual method through MethodInfo.Invoke dispatches to
            // the most derived override for this instance.
            typeof(object).GetMethod("Finalize",
              System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // Called after Finalize has run here, so the collector's finalizer pass does not run
            // it a second time for this object.
            System.GC.SuppressFinalize(this);
        }
    }
}

/*
 * Lets .NET code attach delegates to the COM events of a task-request-accept item by managing COM
 * connection points directly. Two independent event sources are served, ItemEvents and
 * ItemEvents_10, each with its own lazily found connection point and its own list of sink helpers.
 * Each add_ call creates a new helper, advises it on the source's connection point, stores the
 * returned cookie and the delegate on it, and appends it to that source's list. Each remove_ call
 * unadvises and drops the first helper holding an equal delegate for its event. Emptying a list
 * nulls both of that source's fields, and all calls lock on the instance.
 */
namespace Outlook
{
    
    #pragma warning disable 1591

    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("00061052-0000-0000-C000-000000000046")]
    public partial class TaskRequestAcceptItem : Outlook.__TaskRequestAcceptItem,
        Outlook.ItemEvents_Event, Outlook.ItemEvents_10_Event
    {
        /// <summary>
        /// Sink helpers currently advised on the ItemEvents connection point, one per successful
        /// add_ call for any ItemEvents event, kept in the order they were added. It stays null
        /// until the first add runs InitItemEvents, and it is set back to null together with
        /// m_ItemEventsCP when a remove takes out the last helper. Handlers for different events
        /// share this one list, so each remove method has to test the delegate field that belongs
        /// to its own event.
        /// </summary>
        private System.Collections.ArrayList m_aItemEventsHelpers;
        /// <summary>
        /// Connection point of this COM object for the ItemEvents source. Every Advise and Unadvise
        /// for that source goes through it. It is set in InitItemEvents and cleared in the remove
        /// methods, in both places together with m_aItemEventsHelpers, so a null value here means
        /// no ItemEvents handler is attached.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEventsCP;
        #region AddHandler and RemoveHandler for ItemEvents_Event

        /// <summary>
        /// Looks up the ItemEvents connection point and starts an empty helper list. It is called
        /// only from the ItemEvents add methods, while they hold the instance lock and only when
        /// m_ItemEventsCP is null. It therefore runs on the first subscription and runs again after
        /// a remove has detached the last handler. If the cast or the lookup throws, the exception
        /// propagates out of the calling add method, whose finally still releases the lock.
        /// </summary>
        private void InitItemEvents()
        {
            // The field is assigned from this local only after FindConnectionPoint returns. A
            // lookup that throws therefore leaves m_ItemEventsCP null, and the next add tries the
            // lookup again.
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // Get the Connection point container from this
            System.Runtime.InteropServices.UCOMIConnectionPointContainer pCPContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)this;
            // Interface ID of the ItemEvents source interface.
            System.Guid outgoingInterfaceID = new System.Guid("0006303A-0000-0000-C000-000000000046");
            // Get the connection point for that outgoing interface
            pCPContainer.FindConnectionPoint(ref outgoingInterfaceID, out pCP);
            // Construct our helper array list
            m_ItemEventsCP = pCP;
            // The list is created in the same step as the connection point, which keeps the rule
            // that both fields are null or both non-null.
            m_aItemEventsHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Attaches value to the ItemEvents BeforeAttachmentSave event by giving it its own COM
        /// connection. A new sink helper is advised on the connection point and then holds both the
        /// cookie and the delegate. Adding the same delegate twice makes two helpers and two
        /// connections, and one remove call takes out only one of them.
        /// </summary>
        public virtual void add_BeforeAttachmentSave(Outlook.ItemEvents_BeforeAttachmentSaveEventHandler value)
        {
            // Locks on this instance. Every add and remove method of both event sources enters the
            // same monitor, so the helper lists, the connection point fields and the lazy init are
            // not changed by two threads at once through these methods.
            System.Threading.Monitor.Enter(this);
            // The try begins only after Enter has returned, so the finally exits only a monitor
            // this call actually entered.
            try
            {
                // Null both before the first subscription and after a remove has emptied the list.
                // In either case the connection point and the list are created afresh before they
                // are used.
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                // A fresh helper per handler. Only its BeforeAttachmentSave delegate is set below,
                // which is the field remove_BeforeAttachmentSave later compares.
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                // Advise connects the helper as a sink and returns the cookie for this one
                // connection, which Unadvise later needs. If Advise throws, no cookie or delegate
                // is stored and the list is unchanged. A connection point that InitItemEvents
                // found just before stays cached in the field.
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                // The cookie is kept on the helper itself because the remove method finds the
                // helper by its delegate and then unadvises with that helper's cookie.
                aItemEventsHelper.m_dwCookie = dwCookie;
                aItemEventsHelper.m_BeforeAttachmentSaveDelegate = value;
                // The helper is appended only after Advise has succeeded, so every helper in the
                // list has been advised and carries its cookie.
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                // Runs on every exit path, including an exception from InitItemEvents or Advise,
                // so the instance lock is always released.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Detaches value from BeforeAttachmentSave. It removes the first helper whose
        /// BeforeAttachmentSave delegate equals value and unadvises that helper's cookie. Delegate
        /// equality compares target and method, so a different delegate instance built from the
        /// same method on the same object also matches. A value that matches no helper changes
        /// nothing and raises no error.
        /// </summary>
        public virtual void remove_BeforeAttachmentSave(Outlook.ItemEvents_BeforeAttachmentSaveEventHandler value)
        {
            // Uses the same monitor as the add methods, so a scan here can't overlap an add that
            // is creating or appending to the list.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Gives zero when the list is null, either because nothing was ever subscribed or
                // because the last handler was already removed; the loop then does not run. The
                // count is read once, before any removal, and this works only because the loop
                // breaks right after its single RemoveAt.
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                // Scans in insertion order, so when the same delegate was added more than once,
                // the earliest-added matching helper is the one removed.
                for (int index = 0; index < count; index++)
                {
                    // The cast is needed because ArrayList holds object; only
                    // ItemEvents_SinkHelper instances are added to this list.
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    // The null test comes first. Helpers created for other events never had this
                    // field set here, so they are passed over without calling Equals on them.
                    if (null != aItemEventsHelper.m_BeforeAttachmentSaveDelegate && aItemEventsHelper.m_BeforeAttachmentSaveDelegate.Equals(value))
                    {
                        // The helper leaves the list before Unadvise runs. If Unadvise throws, the
                        // helper is already gone from the list, and the exception leaves both
                        // fields as they are.
                        m_aItemEventsHelpers.RemoveAt(index);
                        // Ends the COM connection made for this helper in
                        // add_BeforeAttachmentSave, using the cookie stored there.
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        // count is the list size before RemoveAt, so 1 means the list is now
                        // empty. Example: the list is [Send helper, Read helper]; remove_Read
                        // matches at index 1 with count 2, so the fields stay and the list becomes
                        // [Send helper]. A later remove_Send sees count 1 and clears both fields.
                        if (count == 1)
                        {
                            // Clearing the connection point together with the list restores the
                            // null/null state, so the next add on this source calls InitItemEvents
                            // again.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        // Only one helper is removed per call. Leaving the loop here also keeps
                        // the pre-removal count from driving index past the end of the shortened
                        // list.
                        break;
                    }
                }
            }
            finally
            {
                // Releases the lock even when Unadvise has thrown.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to AttachmentRead using the steps shared by every ItemEvents add
        /// method: lazy init, a new helper, Advise, the cookie and delegate stored, then the helper
        /// appended. Only m_AttachmentReadDelegate is set on this helper.
        /// </summary>
        public virtual void add_AttachmentRead(Outlook.ItemEvents_AttachmentReadEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // m_ItemEventsCP is shared by every ItemEvents event, so after any earlier
                // ItemEvents subscription the lookup is skipped.
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                // Each handler gets its own connection; three AttachmentRead handlers mean three
                // cookies on this one connection point.
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                aItemEventsHelper.m_AttachmentReadDelegate = value;
                // The helper is appended last, so a failed Advise leaves no half-set helper in the
                // shared list.
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose AttachmentRead delegate equals value and unadvises it.
        /// Helpers for other ItemEvents events in the shared list stay in place.
        /// </summary>
        public virtual void remove_AttachmentRead(Outlook.ItemEvents_AttachmentReadEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list yields 0, which covers both "never subscribed" and "all handlers
                // already removed".
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    // A value that was never added, or was already removed, finds no match, and
                    // the call returns without changes.
                    if (null != aItemEventsHelper.m_AttachmentReadDelegate && aItemEventsHelper.m_AttachmentReadDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        // Fields are cleared only when this removal empties the list. Removing an
                        // AttachmentRead handler while, for example, a Write handler remains keeps
                        // both fields set.
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        // At most one helper is removed, even when value was added several times.
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to AttachmentAdd. A new helper is advised on the ItemEvents connection
        /// point, and its cookie and m_AttachmentAddDelegate are set before it is appended.
        /// </summary>
        public virtual void add_AttachmentAdd(Outlook.ItemEvents_AttachmentAddEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazily creates the connection point and list on the first ItemEvents
                // subscription of any kind.
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                // If this throws, the lock is still released by the finally and the list keeps its
                // previous contents.
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                aItemEventsHelper.m_AttachmentAddDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes and unadvises the first helper whose AttachmentAdd delegate equals value, and
        /// clears both ItemEvents fields when that leaves the list empty.
        /// </summary>
        public virtual void remove_AttachmentAdd(Outlook.ItemEvents_AttachmentAddEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    // Only the AttachmentAdd field is compared, so the same delegate subscribed to
                    // another event is not affected.
                    if (null != aItemEventsHelper.m_AttachmentAddDelegate && aItemEventsHelper.m_AttachmentAddDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        // Compares the size taken before RemoveAt; 1 here means no ItemEvents
                        // handler remains.
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to BeforeCheckNames with its own helper and connection on the
        /// ItemEvents connection point.
        /// </summary>
        public virtual void add_BeforeCheckNames(Outlook.ItemEvents_BeforeCheckNamesEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                // The cookie returned here is the only handle this class keeps for the connection,
                // so it must be stored on the helper.
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                aItemEventsHelper.m_BeforeCheckNamesDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest-added helper whose BeforeCheckNames delegate equals value,
        /// unadvises it, and nulls both ItemEvents fields if no helpers remain.
        /// </summary>
        public virtual void remove_BeforeCheckNames(Outlook.ItemEvents_BeforeCheckNamesEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No handler attached means a null list, count 0, and an immediate return.
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    if (null != aItemEventsHelper.m_BeforeCheckNamesDelegate && aItemEventsHelper.m_BeforeCheckNamesDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        // Uses the cookie saved by add_BeforeCheckNames for this particular
                        // helper.
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Write on the ItemEvents source. Each call adds one more helper and
        /// one more connection, even for a delegate already subscribed.
        /// </summary>
        public virtual void add_Write(Outlook.ItemEvents_WriteEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Both fields are null or both set, so checking the connection point alone decides
                // whether the list also needs creating.
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                aItemEventsHelper.m_WriteDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose Write delegate equals value and unadvises its cookie; if
        /// no helper matches, nothing changes.
        /// </summary>
        public virtual void remove_Write(Outlook.ItemEvents_WriteEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    // Equals on delegates compares target and method, so value need not be the
                    // very instance that was added.
                    if (null != aItemEventsHelper.m_WriteDelegate && aItemEventsHelper.m_WriteDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        // Example: if Write is the only handler attached, count is 1, so the
                        // connection point and list are dropped and the next add looks them up
                        // again.
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Send with a fresh helper advised on the ItemEvents connection point;
        /// the helper records its cookie and the Send delegate.
        /// </summary>
        public virtual void add_Send(Outlook.ItemEvents_SendEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                // Advise runs before the helper is stored anywhere, so a failure here adds nothing
                // to the list.
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                aItemEventsHelper.m_SendDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes and unadvises the first helper whose Send delegate equals value, leaving
        /// handlers of other events attached.
        /// </summary>
        public virtual void remove_Send(Outlook.ItemEvents_SendEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // The count is taken before the loop and is not updated after RemoveAt, which is
                // why the loop breaks right after the single removal.
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    if (null != aItemEventsHelper.m_SendDelegate && aItemEventsHelper.m_SendDelegate.Equals(value))
                    {
                        // Removing from the list first means a throwing Unadvise still leaves the
                        // helper out of the list.
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to ReplyAll on the ItemEvents source with its own helper and
        /// connection.
        /// </summary>
        public virtual void add_ReplyAll(Outlook.ItemEvents_ReplyAllEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                // Only the ReplyAll field is set; remove_ReplyAll matches helpers through this
                // same field.
                aItemEventsHelper.m_ReplyAllDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Detaches the first helper whose ReplyAll delegate equals value, unadvises it, and resets
        /// both ItemEvents fields if the list becomes empty.
        /// </summary>
        public virtual void remove_ReplyAll(Outlook.ItemEvents_ReplyAllEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    // Skips helpers whose ReplyAll field was never set, which is every helper
                    // added for a different event.
                    if (null != aItemEventsHelper.m_ReplyAllDelegate && aItemEventsHelper.m_ReplyAllDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Reply on the ItemEvents source. Reply and ReplyAll use separate
        /// helpers and separate delegate fields, so each is removed only through its own remove
        /// method.
        /// </summary>
        public virtual void add_Reply(Outlook.ItemEvents_ReplyEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                // The cookie must be on the helper before the helper is appended, because a remove
                // that finds the helper unadvises with this value.
                aItemEventsHelper.m_dwCookie = dwCookie;
                aItemEventsHelper.m_ReplyDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose Reply delegate equals value and unadvises that helper's
        /// connection.
        /// </summary>
        public virtual void remove_Reply(Outlook.ItemEvents_ReplyEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    if (null != aItemEventsHelper.m_ReplyDelegate && aItemEventsHelper.m_ReplyDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        // Clears shared state only when this was the last ItemEvents helper of any
                        // event, not just the last Reply handler.
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Read with a new ItemEvents helper, holding the instance lock for the
        /// whole lazy init, Advise and append.
        /// </summary>
        public virtual void add_Read(Outlook.ItemEvents_ReadEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Creating the connection point inside the lock means concurrent first
                // subscriptions see one lookup, not two.
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                aItemEventsHelper.m_ReadDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose Read delegate equals value and unadvises it; the list
        /// shrinks by exactly one on a match and is unchanged otherwise.
        /// </summary>
        public virtual void remove_Read(Outlook.ItemEvents_ReadEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    // A match must be non-null and equal; a null value never matches because the
                    // stored field is checked for null first.
                    if (null != aItemEventsHelper.m_ReadDelegate && aItemEventsHelper.m_ReadDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to PropertyChange on the ItemEvents source by advising a dedicated
        /// helper.
        /// </summary>
        public virtual void add_PropertyChange(Outlook.ItemEvents_PropertyChangeEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                // Each Advise adds one more sink to this connection point; the cookie tells them
                // apart.
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                aItemEventsHelper.m_PropertyChangeDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose PropertyChange delegate equals value, unadvises it, and
        /// resets the ItemEvents fields when none remain.
        /// </summary>
        public virtual void remove_PropertyChange(Outlook.ItemEvents_PropertyChangeEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    if (null != aItemEventsHelper.m_PropertyChangeDelegate && aItemEventsHelper.m_PropertyChangeDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        // Unadvise needs the connection point that the add used; the fields are
                        // non-null here because a non-null list implies a non-null connection
                        // point.
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Close with a helper advised on the ItemEvents connection point.
        /// </summary>
        public virtual void add_Close(Outlook.ItemEvents_CloseEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A prior remove that emptied the list sets this back to null, so a fresh lookup
                // happens here.
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                aItemEventsHelper.m_CloseDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose Close delegate equals value and unadvises its cookie.
        /// </summary>
        public virtual void remove_Close(Outlook.ItemEvents_CloseEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    if (null != aItemEventsHelper.m_CloseDelegate && aItemEventsHelper.m_CloseDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        // count is the pre-removal size, so with two Close handlers the first
                        // removal keeps the fields and the second clears them.
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Forward on the ItemEvents source with its own helper and connection.
        /// </summary>
        public virtual void add_Forward(Outlook.ItemEvents_ForwardEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                // Stores only the Forward delegate on this helper.
                aItemEventsHelper.m_ForwardDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes and unadvises the first helper whose Forward delegate equals value.
        /// </summary>
        public virtual void remove_Forward(Outlook.ItemEvents_ForwardEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    // Only helpers added through add_Forward have this field set, so only they can
                    // match.
                    if (null != aItemEventsHelper.m_ForwardDelegate && aItemEventsHelper.m_ForwardDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to CustomPropertyChange with a dedicated ItemEvents helper, keeping its
        /// cookie for the later Unadvise.
        /// </summary>
        public virtual void add_CustomPropertyChange(Outlook.ItemEvents_CustomPropertyChangeEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                // The delegate is stored after Advise and the cookie assignment, just before the
                // helper joins the list.
                aItemEventsHelper.m_CustomPropertyChangeDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose CustomPropertyChange delegate equals value and unadvises
        /// it; PropertyChange handlers are unaffected because they use a separate field.
        /// </summary>
        public virtual void remove_CustomPropertyChange(Outlook.ItemEvents_CustomPropertyChangeEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    if (null != aItemEventsHelper.m_CustomPropertyChangeDelegate && aItemEventsHelper.m_CustomPropertyChangeDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        // An empty list after this removal returns the ItemEvents source to its
                        // unsubscribed null/null state.
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to CustomAction on the ItemEvents source using a new helper and
        /// connection.
        /// </summary>
        public virtual void add_CustomAction(Outlook.ItemEvents_CustomActionEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                // Only the CustomAction field is filled, which is the field remove_CustomAction
                // compares.
                aItemEventsHelper.m_CustomActionDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the earliest-added helper whose CustomAction delegate equals value and unadvises
        /// it.
        /// </summary>
        public virtual void remove_CustomAction(Outlook.ItemEvents_CustomActionEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    if (null != aItemEventsHelper.m_CustomActionDelegate && aItemEventsHelper.m_CustomActionDelegate.Equals(value))
                    {
                        // The helper leaves the list before its connection is ended.
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Open on the ItemEvents source with its own helper, connection and
        /// cookie.
        /// </summary>
        public virtual void add_Open(Outlook.ItemEvents_OpenEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                Outlook.ItemEvents_SinkHelper aItemEventsHelper = new Outlook.ItemEvents_SinkHelper();
                int dwCookie;
                m_ItemEventsCP.Advise(aItemEventsHelper, out dwCookie);
                aItemEventsHelper.m_dwCookie = dwCookie;
                // The Open delegate is the only one set here.
                aItemEventsHelper.m_OpenDelegate = value;
                m_aItemEventsHelpers.Add(aItemEventsHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose Open delegate equals value, unadvises it, and clears both
        /// ItemEvents fields if it was the last helper.
        /// </summary>
        public virtual void remove_Open(Outlook.ItemEvents_OpenEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_SinkHelper aItemEventsHelper = (Outlook.ItemEvents_SinkHelper)(m_aItemEventsHelpers[index]);
                    if (null != aItemEventsHelper.m_OpenDelegate && aItemEventsHelper.m_OpenDelegate.Equals(value))
                    {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(aItemEventsHelper.m_dwCookie);
                        if (count == 1)
                        {
                            // The connection point is cleared together with the list, so later
                            // adds and removes see a consistent unsubscribed state.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        #endregion
        /// <summary>
        /// Sink helpers advised on the ItemEvents_10 connection point, one per successful add_ call
        /// for an ItemEvents_10 event. This state is kept apart from m_aItemEventsHelpers: each
        /// source has its own list, and clearing one never touches the other.
        /// </summary>
        private System.Collections.ArrayList m_aItemEvents_10Helpers;
        /// <summary>
        /// Connection point for the ItemEvents_10 source, found lazily and cleared together with
        /// m_aItemEvents_10Helpers when the last ItemEvents_10 helper is removed.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEvents_10CP;

        #region AddHandler and RemoveHandler for ItemEvents_10_Event
        /// <summary>
        /// Counterpart of InitItemEvents for ItemEvents_10. It finds that source's connection point
        /// on the same object and starts an empty list. It is called from the ItemEvents_10 add
        /// methods under the instance lock, only while m_ItemEvents_10CP is null.
        /// </summary>
        private void InitItemEvents_10()
        {
            // Assigned to the field only after the lookup returns, so a lookup that throws leaves
            // m_ItemEvents_10CP null.
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // Get the Connection point container from this
            System.Runtime.InteropServices.UCOMIConnectionPointContainer pCPContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)this;
            // Interface ID of the ItemEvents_10 source interface.
            System.Guid outgoingInterfaceID = new System.Guid("0006302B-0000-0000-C000-000000000046");
            // Get the connection point for that outgoing interface
            pCPContainer.FindConnectionPoint(ref outgoingInterfaceID, out pCP);
            // Construct our helper array list
            m_ItemEvents_10CP = pCP;
            // Created together with m_ItemEvents_10CP.
            m_aItemEvents_10Helpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscribes value to BeforeDelete on the ItemEvents_10 source. Unlike the other
        /// ItemEvents_10 accessors, its name has no prefix, and this class has no BeforeDelete
        /// accessor for ItemEvents.
        /// </summary>
        public virtual void add_BeforeDelete(Outlook.ItemEvents_10_BeforeDeleteEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazily creates the ItemEvents_10 connection point and list; the ItemEvents
                // fields play no part here.
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                // Each handler gets its own ItemEvents_10 connection and cookie.
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                aItemEvents_10Helper.m_BeforeDeleteDelegate = value;
                // Appended only after a successful Advise, like the ItemEvents add methods.
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ItemEvents_10 helper whose BeforeDelete delegate equals value and
        /// unadvises it, clearing both ItemEvents_10 fields when the list empties.
        /// </summary>
        public virtual void remove_BeforeDelete(Outlook.ItemEvents_10_BeforeDeleteEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Zero for a null list, so removing with nothing subscribed returns at once.
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_BeforeDeleteDelegate && aItemEvents_10Helper.m_BeforeDeleteDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        // Stops after one removal, which also keeps the pre-removal count from
                        // indexing past the shortened list.
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to BeforeAttachmentSave through ItemEvents_10. This is separate from
        /// add_BeforeAttachmentSave, which uses the ItemEvents connection point, and each has its
        /// own list and cookies. Removing through one pair never detaches a handler added through
        /// the other.
        /// </summary>
        public virtual void add_ItemEvents_10_BeforeAttachmentSave(Outlook.ItemEvents_10_BeforeAttachmentSaveEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                // Sets the helper's BeforeAttachmentSave field, the one
                // remove_ItemEvents_10_BeforeAttachmentSave compares.
                aItemEvents_10Helper.m_BeforeAttachmentSaveDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ItemEvents_10 helper whose BeforeAttachmentSave delegate equals value;
        /// handlers added via add_BeforeAttachmentSave are in the other list and are not searched.
        /// </summary>
        public virtual void remove_ItemEvents_10_BeforeAttachmentSave(Outlook.ItemEvents_10_BeforeAttachmentSaveEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_BeforeAttachmentSaveDelegate && aItemEvents_10Helper.m_BeforeAttachmentSaveDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        // Clears the ItemEvents_10 fields only; the ItemEvents source keeps its
                        // state.
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to AttachmentRead through the ItemEvents_10 connection point with a
        /// dedicated helper.
        /// </summary>
        public virtual void add_ItemEvents_10_AttachmentRead(Outlook.ItemEvents_10_AttachmentReadEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                aItemEvents_10Helper.m_AttachmentReadDelegate = value;
                // The helper joins the ItemEvents_10 list only once it is advised and carries its
                // cookie.
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes and unadvises the first ItemEvents_10 helper whose AttachmentRead delegate
        /// equals value.
        /// </summary>
        public virtual void remove_ItemEvents_10_AttachmentRead(Outlook.ItemEvents_10_AttachmentReadEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_AttachmentReadDelegate && aItemEvents_10Helper.m_AttachmentReadDelegate.Equals(value))
                    {
                        // The helper is removed from the list before Unadvise, so a throwing
                        // Unadvise still leaves it out of the list.
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to AttachmentAdd through ItemEvents_10, creating a new helper and
        /// connection.
        /// </summary>
        public virtual void add_ItemEvents_10_AttachmentAdd(Outlook.ItemEvents_10_AttachmentAddEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                // If Advise throws, the finally releases the lock and the ItemEvents_10 list is
                // left as it was.
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                aItemEvents_10Helper.m_AttachmentAddDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ItemEvents_10 helper whose AttachmentAdd delegate equals value and
        /// unadvises it.
        /// </summary>
        public virtual void remove_ItemEvents_10_AttachmentAdd(Outlook.ItemEvents_10_AttachmentAddEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    // Helpers for other ItemEvents_10 events have no AttachmentAdd delegate set
                    // here and are passed over.
                    if (null != aItemEvents_10Helper.m_AttachmentAddDelegate && aItemEvents_10Helper.m_AttachmentAddDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to BeforeCheckNames through the ItemEvents_10 connection point.
        /// </summary>
        public virtual void add_ItemEvents_10_BeforeCheckNames(Outlook.ItemEvents_10_BeforeCheckNamesEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                // The cookie identifies this one connection and is stored on the helper on the
                // next line.
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                aItemEvents_10Helper.m_BeforeCheckNamesDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes and unadvises the first ItemEvents_10 helper whose BeforeCheckNames delegate
        /// equals value; with no match the call changes nothing.
        /// </summary>
        public virtual void remove_ItemEvents_10_BeforeCheckNames(Outlook.ItemEvents_10_BeforeCheckNamesEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_BeforeCheckNamesDelegate && aItemEvents_10Helper.m_BeforeCheckNamesDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        // 1 is the size before removal, meaning the ItemEvents_10 list is now
                        // empty.
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Write through ItemEvents_10; subscribing the same delegate twice
        /// yields two helpers and two connections.
        /// </summary>
        public virtual void add_ItemEvents_10_Write(Outlook.ItemEvents_10_WriteEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Null before the first ItemEvents_10 subscription and after the last one was
                // removed.
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                aItemEvents_10Helper.m_WriteDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ItemEvents_10 helper whose Write delegate equals value and unadvises
        /// its connection.
        /// </summary>
        public virtual void remove_ItemEvents_10_Write(Outlook.ItemEvents_10_WriteEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    // Delegates compare equal by target and method, so an equivalent delegate
                    // instance also matches.
                    if (null != aItemEvents_10Helper.m_WriteDelegate && aItemEvents_10Helper.m_WriteDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Send through the ItemEvents_10 connection point with its own helper.
        /// </summary>
        public virtual void add_ItemEvents_10_Send(Outlook.ItemEvents_10_SendEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                // Only the Send field is set on this helper.
                aItemEvents_10Helper.m_SendDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes and unadvises the first ItemEvents_10 helper whose Send delegate equals value.
        /// </summary>
        public virtual void remove_ItemEvents_10_Send(Outlook.ItemEvents_10_SendEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_SendDelegate && aItemEvents_10Helper.m_SendDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        // Uses the cookie stored by add_ItemEvents_10_Send for this helper.
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to ReplyAll through ItemEvents_10, creating a dedicated helper and
        /// connection.
        /// </summary>
        public virtual void add_ItemEvents_10_ReplyAll(Outlook.ItemEvents_10_ReplyAllEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // The lookup happens inside the lock, so two first subscriptions on different
                // threads don't both create the list.
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                aItemEvents_10Helper.m_ReplyAllDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ItemEvents_10 helper whose ReplyAll delegate equals value and
        /// unadvises it.
        /// </summary>
        public virtual void remove_ItemEvents_10_ReplyAll(Outlook.ItemEvents_10_ReplyAllEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_ReplyAllDelegate && aItemEvents_10Helper.m_ReplyAllDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        // Example: with ReplyAll and Open handlers attached, count is 2, so
                        // removing ReplyAll leaves the fields set.
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Reply through the ItemEvents_10 connection point.
        /// </summary>
        public virtual void add_ItemEvents_10_Reply(Outlook.ItemEvents_10_ReplyEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                // The Reply field is separate from the ReplyAll field, so each delegate is matched
                // only by its own remove method.
                aItemEvents_10Helper.m_ReplyDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes and unadvises the first ItemEvents_10 helper whose Reply delegate equals value.
        /// </summary>
        public virtual void remove_ItemEvents_10_Reply(Outlook.ItemEvents_10_ReplyEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_ReplyDelegate && aItemEvents_10Helper.m_ReplyDelegate.Equals(value))
                    {
                        // Exactly one helper is removed on a match; duplicates need one call each.
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Read through ItemEvents_10 with its own helper and cookie.
        /// </summary>
        public virtual void add_ItemEvents_10_Read(Outlook.ItemEvents_10_ReadEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                // Each Advise adds one sink to this connection point.
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                aItemEvents_10Helper.m_ReadDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ItemEvents_10 helper whose Read delegate equals value, unadvises it,
        /// and clears both fields if none remain.
        /// </summary>
        public virtual void remove_ItemEvents_10_Read(Outlook.ItemEvents_10_ReadEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    // The stored delegate is tested for null before Equals, so a null value never
                    // matches.
                    if (null != aItemEvents_10Helper.m_ReadDelegate && aItemEvents_10Helper.m_ReadDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to PropertyChange through the ItemEvents_10 connection point.
        /// </summary>
        public virtual void add_ItemEvents_10_PropertyChange(Outlook.ItemEvents_10_PropertyChangeEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                aItemEvents_10Helper.m_PropertyChangeDelegate = value;
                // Appending last keeps the list limited to helpers that were advised successfully.
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes and unadvises the first ItemEvents_10 helper whose PropertyChange delegate
        /// equals value.
        /// </summary>
        public virtual void remove_ItemEvents_10_PropertyChange(Outlook.ItemEvents_10_PropertyChangeEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_PropertyChangeDelegate && aItemEvents_10Helper.m_PropertyChangeDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        // The shared state is cleared only when no ItemEvents_10 helper of any
                        // event is left.
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Close through ItemEvents_10 with a new helper.
        /// </summary>
        public virtual void add_ItemEvents_10_Close(Outlook.ItemEvents_10_CloseEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                // Only the Close field is filled.
                aItemEvents_10Helper.m_CloseDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ItemEvents_10 helper whose Close delegate equals value and unadvises
        /// it.
        /// </summary>
        public virtual void remove_ItemEvents_10_Close(Outlook.ItemEvents_10_CloseEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_CloseDelegate && aItemEvents_10Helper.m_CloseDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            // Resetting the connection point makes the next ItemEvents_10 add run
                            // InitItemEvents_10 again.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Forward through the ItemEvents_10 connection point.
        /// </summary>
        public virtual void add_ItemEvents_10_Forward(Outlook.ItemEvents_10_ForwardEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                // Stores the Forward delegate that remove_ItemEvents_10_Forward compares against.
                aItemEvents_10Helper.m_ForwardDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes and unadvises the first ItemEvents_10 helper whose Forward delegate equals
        /// value.
        /// </summary>
        public virtual void remove_ItemEvents_10_Forward(Outlook.ItemEvents_10_ForwardEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_ForwardDelegate && aItemEvents_10Helper.m_ForwardDelegate.Equals(value))
                    {
                        // Removing from the list precedes Unadvise, so the list no longer holds
                        // the helper even if Unadvise throws.
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to CustomPropertyChange through ItemEvents_10 with a dedicated helper.
        /// </summary>
        public virtual void add_ItemEvents_10_CustomPropertyChange(Outlook.ItemEvents_10_CustomPropertyChangeEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                // Only the CustomPropertyChange field is set; PropertyChange handlers live in a
                // different field of their own helpers.
                aItemEvents_10Helper.m_CustomPropertyChangeDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes and unadvises the first ItemEvents_10 helper whose CustomPropertyChange delegate
        /// equals value.
        /// </summary>
        public virtual void remove_ItemEvents_10_CustomPropertyChange(Outlook.ItemEvents_10_CustomPropertyChangeEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    // Helpers for other events are skipped by the null test before Equals is
                    // called.
                    if (null != aItemEvents_10Helper.m_CustomPropertyChangeDelegate && aItemEvents_10Helper.m_CustomPropertyChangeDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to CustomAction through the ItemEvents_10 connection point.
        /// </summary>
        public virtual void add_ItemEvents_10_CustomAction(Outlook.ItemEvents_10_CustomActionEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                // Only the CustomAction field is set on this helper.
                aItemEvents_10Helper.m_CustomActionDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ItemEvents_10 helper whose CustomAction delegate equals value and
        /// unadvises it.
        /// </summary>
        public virtual void remove_ItemEvents_10_CustomAction(Outlook.ItemEvents_10_CustomActionEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_CustomActionDelegate && aItemEvents_10Helper.m_CustomActionDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        // The pre-removal size of 1 means this was the last ItemEvents_10 helper.
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes value to Open through ItemEvents_10 with a new helper and connection.
        /// </summary>
        public virtual void add_ItemEvents_10_Open(Outlook.ItemEvents_10_OpenEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = new Outlook.ItemEvents_10_SinkHelper();
                int dwCookie;
                m_ItemEvents_10CP.Advise(aItemEvents_10Helper, out dwCookie);
                aItemEvents_10Helper.m_dwCookie = dwCookie;
                // Stores the Open delegate that remove_ItemEvents_10_Open later matches.
                aItemEvents_10Helper.m_OpenDelegate = value;
                m_aItemEvents_10Helpers.Add(aItemEvents_10Helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ItemEvents_10 helper whose Open delegate equals value, unadvises it,
        /// and clears both ItemEvents_10 fields when it was the last one.
        /// </summary>
        public virtual void remove_ItemEvents_10_Open(Outlook.ItemEvents_10_OpenEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index++)
                {
                    Outlook.ItemEvents_10_SinkHelper aItemEvents_10Helper = (Outlook.ItemEvents_10_SinkHelper)(m_aItemEvents_10Helpers[index]);
                    if (null != aItemEvents_10Helper.m_OpenDelegate && aItemEvents_10Helper.m_OpenDelegate.Equals(value))
                    {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(aItemEvents_10Helper.m_dwCookie);
                        if (count == 1)
                        {
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        // One helper per call; leaving here also keeps the stale count from
                        // indexing past the end.
                        break;
                    }
                }
            }
            finally
            {
                // The lock is released whether the scan matched, found nothing, or threw.
                System.Threading.Monitor.Exit(this);
            }
        }

        #endregion

        #region Wrapper class constructors

        #region NoNamespace
        /// <summary>
        /// Internal, so only code in this assembly can construct the wrapper directly.
        /// </summary>
        internal TaskRequestAcceptItem() {}
        #endregion

        #endregion

        /// <summary>
        /// Runs the object's finalization right away instead of waiting for the garbage collector,
        /// then marks the object so the collector won't finalize it again. It does not unadvise any
        /// helpers still in either list.
        /// </summary>
        public virtual void Dispose() {
            // C# does not allow Finalize to be called directly, so the protected method is fetched
            // from object by reflection, with Instance and NonPublic binding flags, and invoked on
            // this instance with no arguments.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // Called after the finalization above has run, so the garbage collector does not run
            // Finalize a second time for this object.
            System.GC.SuppressFinalize(this);
        }
    }
    #pragma warning restore 1591
}

namespace Outlook
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;

    /// <summary>
    /// The class is declared with ClassInterfaceType.None, so no class interface is generated and
    /// its members are reached only through the interfaces it lists. It carries two separate event
    /// families. Each family has its own connection point, found on first use, and its own list of
    /// sink helpers. Subscribing to one family never creates or releases the other family's
    /// connection.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None), GuidAttribute("0006103A-0000-0000-C000-000000000046")]
    public class PostItem : __PostItem, ItemEvents_Event, ItemEvents_10_Event
    {
        // The following events are supported:
        // event ItemEvents_BeforeAttachmentSaveEventHandler ItemEvents_Event.BeforeAttachmentSave
        // event ItemEvents_AttachmentReadEventHandler ItemEvents_Event.AttachmentRead
        // event ItemEvents_AttachmentAddEventHandler ItemEvents_Event.AttachmentAdd
        // event ItemEvents_BeforeCheckNamesEventHandler ItemEvents_Event.BeforeCheckNames
        // event ItemEvents_WriteEventHandler ItemEvents_Event.Write
        // event ItemEvents_SendEventHandler ItemEvents_Event.Send
        // event ItemEvents_ReplyAllEventHandler ItemEvents_Event.ReplyAll
        // event ItemEvents_ReplyEventHandler ItemEvents_Event.Reply
        // event ItemEvents_ReadEventHandler ItemEvents_Event.Read
        // event ItemEvents_PropertyChangeEventHandler ItemEvents_Event.PropertyChange
        // event ItemEvents_CloseEventHandler ItemEvents_Event.Close
        // event ItemEvents_ForwardEventHandler ItemEvents_Event.Forward
        // event ItemEvents_CustomPropertyChangeEventHandler ItemEvents_Event.CustomPropertyChange
        // event ItemEvents_CustomActionEventHandler ItemEvents_Event.CustomAction
        // event ItemEvents_OpenEventHandler ItemEvents_Event.Open
        private ArrayList m_aItemEventsHelpers = null;
        /// <summary>
        /// Null means this family has no live subscription. The first add looks the connection
        /// point up. Removing the last helper sets it back to null, so a later add looks it up
        /// again. The helper list above is set and cleared together with this field.
        /// </summary>
        private UCOMIConnectionPoint m_ItemEventsCP = null;
        /// <summary>
        /// Finds this family's connection point and starts an empty helper list. It runs only under
        /// the lock and only while m_ItemEventsCP is null. If the cast or FindConnectionPoint
        /// throws, the exception reaches the caller of add. Both fields keep their null values, and
        /// the next add tries again.
        /// </summary>
        private void InitItemEvents()
        {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            // Every subscription depends on this cast. If this object is not a connection point
            // container, it fails here with InvalidCastException before any field changes.
            UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
            // This is the interface ID handed to FindConnectionPoint. It differs from the ID in
            // InitItemEvents_10, and that difference keeps the two families on separate connection
            // points.
            Guid tmpGuid = new Guid(0x0006303A, 0x0000, 0x0000, 0xC0, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x46);
            // A failing HRESULT from the lookup surfaces as an exception, not as a null connection
            // point. So the line below assigns only after a successful lookup.
            cpc.FindConnectionPoint(ref tmpGuid, out tmpConnectionPoint);
            m_ItemEventsCP = (UCOMIConnectionPoint)tmpConnectionPoint;
            // The list is set right after the connection point. The add path can rely on both
            // being non-null once m_ItemEventsCP is.
            m_aItemEventsHelpers = new ArrayList();
        }
        /// <summary>
        /// The add and remove below are the pattern every event of this family repeats; only the
        /// delegate slot on the sink helper differs. All events of the family share one connection
        /// point and one helper list, but each handler has its own helper.
        /// </summary>
        public override event ItemEvents_BeforeAttachmentSaveEventHandler BeforeAttachmentSave
        {
            // Each handler gets its own sink helper and its own Advise call, so n handlers mean n
            // connections with n cookies. Adding the same delegate twice creates two helpers and
            // two connections, and each remove takes away one of them.
            add
            {
                // Every add and remove of both families locks this same instance. That keeps the
                // null check, the lookup and the list update from interleaving with another
                // thread's subscribe or unsubscribe.
                lock(this)
                {
                    // Lazy set-up. It also runs again after the last handler of this family was
                    // removed, because remove clears the field.
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    // Advise comes before the helper is stored. If it throws, the helper is
                    // dropped and the list is unchanged, so remove never meets a helper without a
                    // cookie from a successful Advise.
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    // Unadvise accepts only this cookie, so it is kept on the helper that owns the
                    // connection.
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    // Only this one slot is set on the new helper. The remove loop relies on that
                    // to tell this event's helpers from helpers of other events in the same list.
                    tmpSinkHelper.m_BeforeAttachmentSaveDelegate = value;
                    // Appending keeps the list in subscription order. Remove therefore finds the
                    // earliest matching subscription first.
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            // Drops one subscription: the first helper in the list whose slot for this event
            // equals value. Matching is delegate equality, so a new delegate for the same method
            // on the same target still matches. A value that matches no helper, including null,
            // changes nothing.
            remove
            {
                lock(this)
                {
                    // Count is read once. That is sound only because the loop leaves with break
                    // right after its single RemoveAt, so the shrunken list is never indexed with
                    // the old bound. The value also tells whether the list is about to become
                    // empty.
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        // The null test skips helpers created by other events of this family,
                        // whose slot for this event was never set.
                        if (tmpSinkHelper.m_BeforeAttachmentSaveDelegate != null &&
                            tmpSinkHelper.m_BeforeAttachmentSaveDelegate.Equals(value))
                        {
                            // The helper leaves the list before Unadvise runs. If Unadvise throws,
                            // the exception reaches the caller with the helper already removed.
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            // Example: with 3 helpers and a match at index 1, helperCount is 3 and
                            // two helpers remain, so the connection point is kept. With 1 helper
                            // the list is now empty, so both fields return to null and the next
                            // add calls InitItemEvents again.
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            // Stopping at the first match means a delegate added twice needs two
                            // removes. It also stops the loop from going on with indices that
                            // RemoveAt has shifted.
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the BeforeAttachmentSave scheme through the AttachmentRead slot. It uses the
        /// same connection point and helper list as the other events of this family.
        /// </summary>
        public override event ItemEvents_AttachmentReadEventHandler AttachmentRead
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_AttachmentReadDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_AttachmentReadDelegate != null &&
                            tmpSinkHelper.m_AttachmentReadDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the AttachmentAdd slot. Its helpers sit in the shared
        /// list next to those of every other event here.
        /// </summary>
        public override event ItemEvents_AttachmentAddEventHandler AttachmentAdd
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_AttachmentAddDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_AttachmentAddDelegate != null &&
                            tmpSinkHelper.m_AttachmentAddDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the BeforeCheckNames slot. A remove here can only match
        /// helpers whose BeforeCheckNames slot was set by this add.
        /// </summary>
        public override event ItemEvents_BeforeCheckNamesEventHandler BeforeCheckNames
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_BeforeCheckNamesDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_BeforeCheckNamesDelegate != null &&
                            tmpSinkHelper.m_BeforeCheckNamesDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the Write slot. Each added handler opens its own
        /// connection, and each remove closes exactly one.
        /// </summary>
        public override event ItemEvents_WriteEventHandler Write
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_WriteDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_WriteDelegate != null &&
                            tmpSinkHelper.m_WriteDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the Send slot. Removing the last handler of any event in
        /// this family releases the family's connection point only when no other helper remains.
        /// </summary>
        public override event ItemEvents_SendEventHandler Send
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_SendDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_SendDelegate != null &&
                            tmpSinkHelper.m_SendDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the ReplyAll slot. It is separate from Reply, so
        /// handlers added to one are never found by a remove on the other.
        /// </summary>
        public override event ItemEvents_ReplyAllEventHandler ReplyAll
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReplyAllDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_ReplyAllDelegate != null &&
                            tmpSinkHelper.m_ReplyAllDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the Reply slot. The shared lock keeps its add and remove
        /// from interleaving with those of other events.
        /// </summary>
        public override event ItemEvents_ReplyEventHandler Reply
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReplyDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_ReplyDelegate != null &&
                            tmpSinkHelper.m_ReplyDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the Read slot. A duplicate add makes a second helper and
        /// cookie, and needs a second remove.
        /// </summary>
        public override event ItemEvents_ReadEventHandler Read
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReadDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_ReadDelegate != null &&
                            tmpSinkHelper.m_ReadDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the PropertyChange slot. It is separate from
        /// CustomPropertyChange, which has its own slot on the same helper type.
        /// </summary>
        public override event ItemEvents_PropertyChangeEventHandler PropertyChange
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_PropertyChangeDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_PropertyChangeDelegate != null &&
                            tmpSinkHelper.m_PropertyChangeDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the Close slot. Its helpers count toward the shared
        /// helperCount that decides when the connection point is cleared.
        /// </summary>
        public override event ItemEvents_CloseEventHandler Close
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CloseDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_CloseDelegate != null &&
                            tmpSinkHelper.m_CloseDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the Forward slot, with the same earliest-match-first
        /// removal.
        /// </summary>
        public override event ItemEvents_ForwardEventHandler Forward
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ForwardDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_ForwardDelegate != null &&
                            tmpSinkHelper.m_ForwardDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the CustomPropertyChange slot, sharing this family's
        /// connection point.
        /// </summary>
        public override event ItemEvents_CustomPropertyChangeEventHandler CustomPropertyChange
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CustomPropertyChangeDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_CustomPropertyChangeDelegate != null &&
                            tmpSinkHelper.m_CustomPropertyChangeDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the CustomAction slot. The null slot test keeps it from
        /// matching helpers of other events.
        /// </summary>
        public override event ItemEvents_CustomActionEventHandler CustomAction
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CustomActionDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_CustomActionDelegate != null &&
                            tmpSinkHelper.m_CustomActionDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Follows the same scheme through the Open slot. It is the last event of the first family;
        /// the second family below keeps its own state.
        /// </summary>
        public override event ItemEvents_OpenEventHandler Open
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_OpenDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_OpenDelegate != null &&
                            tmpSinkHelper.m_OpenDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEventsCP = null;
                                m_aItemEventsHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        // The following events are supported:
        // event ItemEvents_10_BeforeDeleteEventHandler ItemEvents_10_Event.BeforeDelete
        // event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_Event.BeforeAttachmentSave
        // event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_Event.AttachmentRead
        // event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_Event.AttachmentAdd
        // event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_Event.BeforeCheckNames
        // event ItemEvents_10_WriteEventHandler ItemEvents_10_Event.Write
        // event ItemEvents_10_SendEventHandler ItemEvents_10_Event.Send
        // event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_Event.ReplyAll
        // event ItemEvents_10_ReplyEventHandler ItemEvents_10_Event.Reply
        // event ItemEvents_10_ReadEventHandler ItemEvents_10_Event.Read
        // event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_Event.PropertyChange
        // event ItemEvents_10_CloseEventHandler ItemEvents_10_Event.Close
        // event ItemEvents_10_ForwardEventHandler ItemEvents_10_Event.Forward
        // event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_Event.CustomPropertyChange
        // event ItemEvents_10_CustomActionEventHandler ItemEvents_10_Event.CustomAction
        // event ItemEvents_10_OpenEventHandler ItemEvents_10_Event.Open
        private ArrayList m_aItemEvents_10Helpers = null;
        /// <summary>
        /// This is the second family's connection point. It follows the same null rule as
        /// m_ItemEventsCP but is set and cleared on its own, so both families can be live, empty,
        /// or one of each.
        /// </summary>
        private UCOMIConnectionPoint m_ItemEvents_10CP = null;
        /// <summary>
        /// Same steps as InitItemEvents, but it fills the second family's fields. A failed lookup
        /// throws to the caller of add and leaves both fields null for a retry.
        /// </summary>
        private void InitItemEvents_10()
        {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
            // This interface ID is distinct from the first family's, so this family gets its own
            // connection point and its own cookies.
            Guid tmpGuid = new Guid(0x0006302B, 0x0000, 0x0000, 0xC0, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x46);
            cpc.FindConnectionPoint(ref tmpGuid, out tmpConnectionPoint);
            m_ItemEvents_10CP = (UCOMIConnectionPoint)tmpConnectionPoint;
            // Set right after the connection point, as in the first family. A non-null
            // m_ItemEvents_10CP always comes with a list.
            m_aItemEvents_10Helpers = new ArrayList();
        }
        /// <summary>
        /// This event exists only in this family, so it keeps its plain name. It uses the same add
        /// and remove scheme as the first family, through ItemEvents_10_SinkHelper and
        /// m_ItemEvents_10CP.
        /// </summary>
        public override event ItemEvents_10_BeforeDeleteEventHandler BeforeDelete
        {
            // Each handler gets its own ItemEvents_10_SinkHelper and Advise call on the second
            // connection point. The cookie comes from that connection point and is only ever
            // handed back to it.
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    // Advise before storing, as in the first family. A failed Advise leaves the
                    // second helper list unchanged.
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_BeforeDeleteDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            // Same removal rules as the first family: the earliest match goes, and break follows
            // the single RemoveAt. When helperCount is 1, this family's list empties and its
            // connection point is cleared, while the first family's connection stays as it was.
            remove
            {
                lock(this)
                {
                    // Read once. This is valid because the loop stops right after the one RemoveAt
                    // below.
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_BeforeDeleteDelegate != null &&
                            tmpSinkHelper.m_BeforeDeleteDelegate.Equals(value))
                        {
                            // The helper is out of the list before Unadvise runs, as in the first
                            // family.
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// This event carries the ItemEvents_10_ prefix because the first family already declares
        /// BeforeAttachmentSave on this class. A handler added here and one added to
        /// BeforeAttachmentSave hold separate connections and need separate removes.
        /// </summary>
        public override event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_BeforeAttachmentSave
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_BeforeAttachmentSaveDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_BeforeAttachmentSaveDelegate != null &&
                            tmpSinkHelper.m_BeforeAttachmentSaveDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme on the second connection point through the AttachmentRead slot. It is
        /// independent of the first family's AttachmentRead.
        /// </summary>
        public override event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_AttachmentRead
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_AttachmentReadDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_AttachmentReadDelegate != null &&
                            tmpSinkHelper.m_AttachmentReadDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the AttachmentAdd slot of the second family's helper. Its cookies
        /// are unadvised only on m_ItemEvents_10CP.
        /// </summary>
        public override event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_AttachmentAdd
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_AttachmentAddDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_AttachmentAddDelegate != null &&
                            tmpSinkHelper.m_AttachmentAddDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the BeforeCheckNames slot. Removing it never touches the first
        /// family's list.
        /// </summary>
        public override event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_BeforeCheckNames
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_BeforeCheckNamesDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_BeforeCheckNamesDelegate != null &&
                            tmpSinkHelper.m_BeforeCheckNamesDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the Write slot of the second family. A delegate added to both Write
        /// and this event needs one remove on each.
        /// </summary>
        public override event ItemEvents_10_WriteEventHandler ItemEvents_10_Write
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_WriteDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_WriteDelegate != null &&
                            tmpSinkHelper.m_WriteDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the Send slot, sharing the second family's list and lock.
        /// </summary>
        public override event ItemEvents_10_SendEventHandler ItemEvents_10_Send
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_SendDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_SendDelegate != null &&
                            tmpSinkHelper.m_SendDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the ReplyAll slot of the second family.
        /// </summary>
        public override event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_ReplyAll
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReplyAllDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_ReplyAllDelegate != null &&
                            tmpSinkHelper.m_ReplyAllDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the Reply slot of the second family. It is separate from
        /// ItemEvents_10_ReplyAll.
        /// </summary>
        public override event ItemEvents_10_ReplyEventHandler ItemEvents_10_Reply
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReplyDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_ReplyDelegate != null &&
                            tmpSinkHelper.m_ReplyDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the Read slot of the second family, with earliest-match-first
        /// removal.
        /// </summary>
        public override event ItemEvents_10_ReadEventHandler ItemEvents_10_Read
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReadDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_ReadDelegate != null &&
                            tmpSinkHelper.m_ReadDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the PropertyChange slot. Its helpers count toward the second
        /// family's helperCount.
        /// </summary>
        public override event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_PropertyChange
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_PropertyChangeDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_PropertyChangeDelegate != null &&
                            tmpSinkHelper.m_PropertyChangeDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the Close slot of the second family.
        /// </summary>
        public override event ItemEvents_10_CloseEventHandler ItemEvents_10_Close
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CloseDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_CloseDelegate != null &&
                            tmpSinkHelper.m_CloseDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the Forward slot of the second family.
        /// </summary>
        public override event ItemEvents_10_ForwardEventHandler ItemEvents_10_Forward
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ForwardDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_ForwardDelegate != null &&
                            tmpSinkHelper.m_ForwardDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the CustomPropertyChange slot of the second family.
        /// </summary>
        public override event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_CustomPropertyChange
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CustomPropertyChangeDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_CustomPropertyChangeDelegate != null &&
                            tmpSinkHelper.m_CustomPropertyChangeDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the CustomAction slot of the second family. The null slot test keeps
        /// it from matching helpers of other events.
        /// </summary>
        public override event ItemEvents_10_CustomActionEventHandler ItemEvents_10_CustomAction
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CustomActionDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_CustomActionDelegate != null &&
                            tmpSinkHelper.m_CustomActionDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Same scheme through the Open slot. It is the last event of the second family.
        /// </summary>
        public override event ItemEvents_10_OpenEventHandler ItemEvents_10_Open
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_OpenDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_OpenDelegate != null &&
                            tmpSinkHelper.m_OpenDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
                            {
                                m_ItemEvents_10CP = null;
                                m_aItemEvents_10Helpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Internal, so code outside this assembly cannot create a PostItem with new.
        /// </summary>
        internal PostItem()
        {
        }

        /// <summary>
        /// This only suppresses finalization. It unadvises neither connection point and clears
        /// neither helper list, so open subscriptions stay until their handlers are removed.
        /// </summary>
        public virtual void Dispose()
        {
            GC.SuppressFinalize(this);
        }
    }
}

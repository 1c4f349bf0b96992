/*
 * Exposes the notifications of the wrapped COM object as .NET events by keeping one
 * connection-point sink per subscribed handler. There are two independent event sets. Each set has
 * a connection point, fetched lazily by InitItemEvents or InitItemEvents_10 on its first add, and
 * a list of the sink helpers advised on it. An add accessor advises a new helper, stores the
 * cookie and the handler in it, and appends it to the list. A remove accessor finds the first
 * matching helper, unadvises its cookie and drops it, then clears the set's connection point and
 * list once that helper was the last. Every accessor locks the instance, so subscriptions to
 * either set run one at a time.
 */
using System;
using System.Collections;
using System.Threading;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace Outlook
{
    /// <summary>
    /// GuidAttribute fixes the class identifier under which COM sees this type.
    /// ClassInterfaceType.None stops the runtime from generating a class interface, so COM callers
    /// reach the object only through the interfaces it implements.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("00061033-0000-0000-C000-000000000046")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class MailItem : __MailItem, ItemEvents_Event, ItemEvents_10_Event
    {
        /// <summary>
        /// Sink helpers currently advised on m_ItemEventsCP, kept in subscription order. It is
        /// assigned alongside m_ItemEventsCP in InitItemEvents and cleared together with it in the
        /// remove accessors.
        /// </summary>
        private ArrayList m_aItemEventsHelpers;
        /// <summary>
        /// Connection point for the first event set, found through the container interface; a null
        /// value is what tells an add accessor to call InitItemEvents.
        /// </summary>
        private UCOMIConnectionPoint m_ItemEventsCP;
        /// <summary>
        /// Same role as m_aItemEventsHelpers, but for ItemEvents_10_SinkHelper objects advised on
        /// m_ItemEvents_10CP; each accessor casts entries to its own helper type, so the two lists
        /// are never mixed.
        /// </summary>
        private ArrayList m_aItemEvents_10Helpers;
        /// <summary>
        /// Connection point for the second event set, fetched by InitItemEvents_10 and reset to
        /// null when its last helper is removed, independently of m_ItemEventsCP.
        /// </summary>
        private UCOMIConnectionPoint m_ItemEvents_10CP;

        /// <summary>
        /// Empty: no connection point is looked up here, so creating an instance does no event work
        /// until a handler is first added.
        /// </summary>
        internal MailItem()
        {
        }

        /// <summary>
        /// Runs once for the class, before the first instance is created, which is where
        /// RegisterObjectCreationCallback has to be called; from then on the runtime invokes the
        /// registered OutlookServer.Wrapped delegate to obtain the unmanaged object whenever an
        /// instance is constructed.
        /// </summary>
        static MailItem()
        {
            ExtensibleClassFactory.RegisterObjectCreationCallback(OutlookServer.Wrapped);
        }

        /// <summary>
        /// Looks up the first set's connection point and starts an empty helper list. It is reached
        /// only from add accessors, with the instance lock held and m_ItemEventsCP null, so two
        /// threads never run it at once. If the cast or FindConnectionPoint throws, neither field
        /// changes and the add fails before any Advise.
        /// </summary>
        void InitItemEvents()
        {
            UCOMIConnectionPoint cp;
            // Casting this to the container interface makes the runtime query the underlying COM
            // object for it; an object that does not offer it fails the cast with an
            // InvalidCastException.
            UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
            // Interface identifier of the outgoing interface to connect to, built from its numeric
            // parts; it selects which connection point FindConnectionPoint returns.
            Guid guid = new Guid(0x0006303A, (ushort)0, (ushort)0, (byte)192, (byte)0, (byte)0, (byte)0, (byte)0, (byte)0, (byte)0, (byte)70);
            // This interop signature turns a failing HRESULT, such as no connection point for the
            // identifier, into a COMException instead of returning a code.
            cpc.FindConnectionPoint(ref guid, out cp);
            this.m_ItemEventsCP = cp;
            // Replaces whatever list the field held; when reached after the last removal, the old
            // list had already been set to null together with the connection point.
            this.m_aItemEventsHelpers = new ArrayList();
        }

        /// <summary>
        /// Each add creates its own sink helper and COM connection, so subscribing n handlers here
        /// means n Advise calls and n entries in m_aItemEventsHelpers rather than one multicast
        /// delegate.
        /// </summary>
        public virtual event ItemEvents_BeforeAttachmentSaveEventHandler BeforeAttachmentSave
        {
            add
            {
                // Every accessor in the class locks this same instance, so adds and removes for
                // all events of both sets run one at a time; Enter sits outside the try so Exit
                // runs only after the lock was really taken.
                Monitor.Enter(this);
                try
                {
                    // True on the first subscription to any event of this set, and again after the
                    // last one was removed, because removal resets the field to null.
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    // A new helper per handler, even when the same delegate is already subscribed,
                    // so every subscription has its own cookie and can be removed on its own.
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    // Advise fills the cookie through its out parameter; the zero only satisfies
                    // definite assignment.
                    int cookie = 0;
                    // Connects the helper as a sink. A failing HRESULT surfaces as a COMException,
                    // and the helper is then neither recorded nor given a cookie.
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    // The cookie is the only handle Unadvise accepts, so it is stored before the
                    // helper goes into the list that the remove accessor searches.
                    sinkHelper.m_dwCookie = cookie;
                    // Only this event's field is assigned here, and that is the field the remove
                    // accessor compares against.
                    sinkHelper.m_BeforeAttachmentSaveDelegate = value;
                    // Appended last, after Advise succeeded, so the list holds only helpers that
                    // the connection point accepted.
                    m_aItemEventsHelpers.Add(sinkHelper);
                }
                finally
                {
                    // Releases the lock even when InitItemEvents or Advise throws, so a failed
                    // subscription does not block later ones.
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    // lCount counts helpers for every event of this set, not only this one. A null
                    // list means nothing is subscribed in the set, so lCount is 0 and the loop
                    // does nothing.
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    // Searches from index 0 in subscription order and stops at the first match, so
                    // when one delegate was added twice, each call removes only the older of its
                    // helpers.
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        // A helper matches only if its field for this event is non-null and equal
                        // to value, so passing null never matches. Delegate.Equals compares target
                        // and method, so a fresh delegate built from the same instance method
                        // matches the stored one.
                        if ((sinkHelper.m_BeforeAttachmentSaveDelegate != null) && ((sinkHelper.m_BeforeAttachmentSaveDelegate.Equals(value))))
                        {
                            // The helper leaves the list before Unadvise runs, so if Unadvise
                            // throws it is already untracked and the exception leaves through the
                            // finally.
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            // lCount is the size before removal, so a value above 1 means other
                            // helpers of this set remain and still need the connection point. For
                            // example, with Read and Write subscribed lCount is 2, and removing
                            // the Write handler keeps m_ItemEventsCP.
                            if (lCount > 1)
                                break;
                            // lCount was 1, so the list is now empty. Clearing both fields makes
                            // the next add in this set call InitItemEvents and look the connection
                            // point up again.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            // Leaving the loop right after RemoveAt matters, because lCount was
                            // taken before the removal and another pass could index one past the
                            // end.
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Worked case for duplicates: adding handler h twice gives helpers A then B, each with its
        /// own cookie, and lCount 2. The first remove of h unadvises A and keeps the connection
        /// point; the second finds B with lCount 1 and also clears m_ItemEventsCP and the list.
        /// </summary>
        public virtual event ItemEvents_AttachmentReadEventHandler AttachmentRead
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // Runs while the instance lock is held, so a slow Advise call into the COM
                    // object makes every other add or remove on this instance wait.
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_AttachmentReadDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_AttachmentReadDelegate != null) && ((sinkHelper.m_AttachmentReadDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removing a delegate that was never added, or was already removed, finds no match and
        /// changes nothing; no exception is raised and the connection point stays as it was.
        /// </summary>
        public virtual event ItemEvents_AttachmentAddEventHandler AttachmentAdd
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_AttachmentAddDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        // Equals is used rather than reference identity, so item.AttachmentAdd -=
                        // obj.Handler still finds the helper even though the method group creates
                        // a new delegate object for the removal.
                        if ((sinkHelper.m_AttachmentAddDelegate != null) && ((sinkHelper.m_AttachmentAddDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Shares m_aItemEventsHelpers with every other unprefixed event, so its helpers interleave
        /// with theirs. After adds to Open, BeforeCheckNames and Open again, the list is [Open,
        /// BeforeCheckNames, Open]; removing the BeforeCheckNames handler takes index 1 and leaves
        /// the two Open helpers at indexes 0 and 1.
        /// </summary>
        public virtual event ItemEvents_BeforeCheckNamesEventHandler BeforeCheckNames
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_BeforeCheckNamesDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    // In that example lCount is 3 here, so removing this handler leaves the
                    // connection in place for the two Open helpers.
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_BeforeCheckNamesDelegate != null) && ((sinkHelper.m_BeforeCheckNamesDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// If this add is the first in the set and Advise then throws, InitItemEvents has already
        /// stored the connection point and an empty list. Both stay set, and later adds skip the
        /// lookup and reuse them.
        /// </summary>
        public virtual event ItemEvents_WriteEventHandler Write
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // On success the connection point now holds the helper as a sink until the
                    // cookie stored next is passed to Unadvise.
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_WriteDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_WriteDelegate != null) && ((sinkHelper.m_WriteDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Declared virtual new: subclasses may override the accessors, and new states that this
        /// event hides, instead of overriding, any inherited member named Send.
        /// </summary>
        public virtual new event ItemEvents_SendEventHandler Send
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_SendDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_SendDelegate != null) && ((sinkHelper.m_SendDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// A handler subscribed to both ReplyAll and ItemEvents_10_ReplyAll lives in two helpers on
        /// two connection points; removing it here touches only m_aItemEventsHelpers and
        /// m_ItemEventsCP.
        /// </summary>
        public virtual new event ItemEvents_ReplyAllEventHandler ReplyAll
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ReplyAllDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_ReplyAllDelegate != null) && ((sinkHelper.m_ReplyAllDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// After the last handler of this set is removed and a new one is added,
        /// FindConnectionPoint runs again, and the new helper's cookie comes from whatever
        /// connection point that fresh lookup returns.
        /// </summary>
        public virtual new event ItemEvents_ReplyEventHandler Reply
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ReplyDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_ReplyDelegate != null) && ((sinkHelper.m_ReplyDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Unadvise is called with the cookie saved at add time. Cookie values come from the
        /// connection point, and this code never compares or reuses them itself.
        /// </summary>
        public virtual event ItemEvents_ReadEventHandler Read
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ReadDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_ReadDelegate != null) && ((sinkHelper.m_ReadDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// The accessors are virtual, so an override has to keep the pairing: a handler added
        /// without going through this add accessor is not in m_aItemEventsHelpers, and this remove
        /// accessor cannot find it.
        /// </summary>
        public virtual event ItemEvents_PropertyChangeEventHandler PropertyChange
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_PropertyChangeDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_PropertyChangeDelegate != null) && ((sinkHelper.m_PropertyChangeDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// If Unadvise throws while removing a Close handler, the helper has already left the list
        /// but the lCount check is never reached. When that helper was the last, the connection
        /// point and the empty list stay set, and the next add reuses them.
        /// </summary>
        public virtual new event ItemEvents_CloseEventHandler Close
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_CloseDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_CloseDelegate != null) && ((sinkHelper.m_CloseDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// The lock is this object's own monitor, so accessors on other instances lock their own
        /// objects and never wait for this one.
        /// </summary>
        public virtual new event ItemEvents_ForwardEventHandler Forward
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ForwardDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_ForwardDelegate != null) && ((sinkHelper.m_ForwardDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }


        /// <summary>
        /// One delegate added to both CustomPropertyChange and PropertyChange makes two helpers.
        /// Removing it here compares only m_CustomPropertyChangeDelegate of each helper, so the
        /// PropertyChange subscription is handled by its own remove.
        /// </summary>
        public virtual event ItemEvents_CustomPropertyChangeEventHandler CustomPropertyChange
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_CustomPropertyChangeDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_CustomPropertyChangeDelegate != null) && ((sinkHelper.m_CustomPropertyChangeDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// RemoveAt closes the gap, so the list stays dense: with helpers at 0, 1 and 2 and index 0
        /// removed, the others shift to 0 and 1. Positions are never cached, and each remove
        /// searches again from 0.
        /// </summary>
        public virtual event ItemEvents_CustomActionEventHandler CustomAction
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_CustomActionDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_CustomActionDelegate != null) && ((sinkHelper.m_CustomActionDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Last event of the first set. Like the others, its add calls m_aItemEventsHelpers.Add
        /// without a null check, relying on InitItemEvents having set the list whenever it set
        /// m_ItemEventsCP.
        /// </summary>
        public virtual event ItemEvents_OpenEventHandler Open
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEventsCP == null)
                        InitItemEvents();
                    ItemEvents_SinkHelper sinkHelper = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    m_ItemEventsCP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OpenDelegate = value;
                    m_aItemEventsHelpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                        if ((sinkHelper.m_OpenDelegate != null) && ((sinkHelper.m_OpenDelegate.Equals(value))))
                        {
                            m_aItemEventsHelpers.RemoveAt(index);
                            m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Counterpart of InitItemEvents for the second event set. It does the same lookup through
        /// the container, but with its own interface identifier, and it writes only
        /// m_ItemEvents_10CP and m_aItemEvents_10Helpers, so the first set's state is untouched.
        /// </summary>
        void InitItemEvents_10()
        {
            UCOMIConnectionPoint cp;
            UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
            // Selects the second set's connection point; an object that lacks it makes
            // FindConnectionPoint throw, and the add that triggered the lookup fails.
            Guid guid = new Guid(0x0006302B, (ushort)0, (ushort)0, (byte)192, (byte)0, (byte)0, (byte)0, (byte)0, (byte)0, (byte)0, (byte)70);
            cpc.FindConnectionPoint(ref guid, out cp);
            this.m_ItemEvents_10CP = cp;
            this.m_aItemEvents_10Helpers = new ArrayList();
        }

        /// <summary>
        /// Exists only in the second set, so it carries no ItemEvents_10_ prefix; its helpers still
        /// go to m_aItemEvents_10Helpers and keep m_ItemEvents_10CP open while any remain.
        /// </summary>
        public virtual event ItemEvents_10_BeforeDeleteEventHandler BeforeDelete
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_BeforeDeleteDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    // This count covers helpers of every second-set event, BeforeDelete included,
                    // so a remaining ItemEvents_10_Open handler keeps lCount above 1 and the
                    // connection open.
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_BeforeDeleteDelegate != null) && ((sinkHelper.m_BeforeDeleteDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Prefixed because the first set already declares BeforeAttachmentSave. Adding one handler
        /// to both advises two sinks on two connection points, and each needs its own remove.
        /// </summary>
        public virtual event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_BeforeAttachmentSave
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_BeforeAttachmentSaveDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_BeforeAttachmentSaveDelegate != null) && ((sinkHelper.m_BeforeAttachmentSaveDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removing the last handler of the second set clears m_ItemEvents_10CP and its list, while
        /// m_ItemEventsCP stays as it was, even if handlers remain there.
        /// </summary>
        public virtual event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_AttachmentRead
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_AttachmentReadDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_AttachmentReadDelegate != null) && ((sinkHelper.m_AttachmentReadDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Worked removal: with helpers [BeforeDelete, AttachmentAdd] in the second list, lCount is
        /// 2. Removing this handler takes index 1, keeps the connection point, and leaves
        /// BeforeDelete at index 0.
        /// </summary>
        public virtual event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_AttachmentAdd
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_AttachmentAddDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_AttachmentAddDelegate != null) && ((sinkHelper.m_AttachmentAddDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// The lock is the same instance monitor used by the first set. An add here waits for a
        /// remove on the first set's BeforeCheckNames to finish, even though the two use different
        /// connection points.
        /// </summary>
        public virtual event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_BeforeCheckNames
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_BeforeCheckNamesDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_BeforeCheckNamesDelegate != null) && ((sinkHelper.m_BeforeCheckNamesDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Each add costs one Advise call on m_ItemEvents_10CP and one list entry; the list grows
        /// with every add and shrinks by one per matching remove.
        /// </summary>
        public virtual event ItemEvents_10_WriteEventHandler ItemEvents_10_Write
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_WriteDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_WriteDelegate != null) && ((sinkHelper.m_WriteDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Declared without the new modifier that Send carries, since this name differs from Send.
        /// </summary>
        public virtual event ItemEvents_10_SendEventHandler ItemEvents_10_Send
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_SendDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_SendDelegate != null) && ((sinkHelper.m_SendDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removing a handler that was added only to ReplyAll does nothing here: the search runs
        /// over m_aItemEvents_10Helpers, which never holds first-set helpers.
        /// </summary>
        public virtual event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_ReplyAll
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ReplyAllDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_ReplyAllDelegate != null) && ((sinkHelper.m_ReplyAllDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// If one handler was added here three times, three removes are needed. They see lCount 3,
        /// 2 and 1 before removing, so only the third clears m_ItemEvents_10CP and the list.
        /// </summary>
        public virtual event ItemEvents_10_ReplyEventHandler ItemEvents_10_Reply
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ReplyDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_ReplyDelegate != null) && ((sinkHelper.m_ReplyDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// The list references each helper and each helper references its handler, so a subscribed
        /// handler's target stays reachable from this object until the matching remove runs.
        /// </summary>
        public virtual event ItemEvents_10_ReadEventHandler ItemEvents_10_Read
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ReadDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        // Each list entry is cast to ItemEvents_10_SinkHelper, which holds because
                        // only the second set's add accessors append to this list.
                        if ((sinkHelper.m_ReadDelegate != null) && ((sinkHelper.m_ReadDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Order of removal does not depend on event type: only the position among helpers whose
        /// PropertyChange field equals value decides which one goes.
        /// </summary>
        public virtual event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_PropertyChange
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_PropertyChangeDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_PropertyChangeDelegate != null) && ((sinkHelper.m_PropertyChangeDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Subscription order is kept in the list, but nothing in this class decides the order in
        /// which the connection point calls its sinks.
        /// </summary>
        public virtual event ItemEvents_10_CloseEventHandler ItemEvents_10_Close
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_CloseDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_CloseDelegate != null) && ((sinkHelper.m_CloseDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// An add racing with the removal of the set's last handler is serialized by the lock.
        /// Either the add runs first, so its helper raises lCount and keeps the connection, or it
        /// runs after the clear and looks the connection point up anew.
        /// </summary>
        public virtual event ItemEvents_10_ForwardEventHandler ItemEvents_10_Forward
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ForwardDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_ForwardDelegate != null) && ((sinkHelper.m_ForwardDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }


        /// <summary>
        /// No duplicate check is made on add, so the number of live subscriptions per event equals
        /// the adds minus the matching removes.
        /// </summary>
        public virtual event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_CustomPropertyChange
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_CustomPropertyChangeDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_CustomPropertyChangeDelegate != null) && ((sinkHelper.m_CustomPropertyChangeDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// The helper list and the connection point are instance fields, so subscriptions on one
        /// object never change another object's connections.
        /// </summary>
        public virtual event ItemEvents_10_CustomActionEventHandler ItemEvents_10_CustomAction
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_CustomActionDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_CustomActionDelegate != null) && ((sinkHelper.m_CustomActionDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Last accessor of the second set. When its remove clears m_ItemEvents_10CP, this object
        /// drops its only reference to that connection point; InitItemEvents_10 keeps it only in a
        /// local until storing it in the field.
        /// </summary>
        public virtual event ItemEvents_10_OpenEventHandler ItemEvents_10_Open
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ItemEvents_10CP == null)
                        InitItemEvents_10();
                    ItemEvents_10_SinkHelper sinkHelper = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    m_ItemEvents_10CP.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OpenDelegate = value;
                    m_aItemEvents_10Helpers.Add(sinkHelper);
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
                    System.Int32 lCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int index = 0; index < lCount; ++index)
                    {
                        ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                        if ((sinkHelper.m_OpenDelegate != null) && ((sinkHelper.m_OpenDelegate.Equals(value))))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(index);
                            // Same order as the other removes: untrack first, then Unadvise, then
                            // decide from the pre-removal count whether the connection point is
                            // still needed.
                            m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
                            if (lCount > 1)
                                break;
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Only suppresses finalization of this object. It does not unadvise helpers or clear the
        /// connection-point fields, which stay as the event accessors left them.
        /// </summary>
        public virtual void Dispose()
        {
            GC.SuppressFinalize(this);
        }
    }
}

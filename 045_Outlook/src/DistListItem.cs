/*
 * Lets .NET code subscribe delegates to COM events raised by a distribution list item, through two
 * separate connection points. Each add_ accessor looks up its group's connection point on first
 * use, wraps the delegate in a new sink helper, advises the connection point with that helper and
 * stores the returned cookie on it. Each remove_ accessor scans its group's helper list for the
 * first helper holding an equal delegate for that event, drops it from the list and unadvises it
 * by its cookie. The ItemEvents accessors and the ItemEvents_10 accessors keep separate connection
 * point and list fields, and every add and remove accessor locks on the instance, so changes to
 * either group on one object happen one at a time. When the last helper of a group is removed,
 * both of that group's fields return to null, so the next add looks the connection point up again.
 */
namespace Outlook {
    using System;
    using System.Runtime.InteropServices;
    using System.Reflection;

    using System.Collections;

    
    /// <summary>
    /// Exposed to COM with no class interface, so COM callers reach it only through __DistListItem
    /// and the two event interfaces, which are backed by the paired add_/remove_ accessors below.
    /// </summary>
    [GuidAttribute("0006103C-0000-0000-C000-000000000046")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class DistListItem : __DistListItem, ItemEvents_Event, ItemEvents_10_Event {
        /// <summary>
        /// Sink helpers currently advised on the ItemEvents connection point, one per subscribed
        /// delegate; null before the first add and again after the last remove.
        /// </summary>
        private ArrayList m_aItemEventsHelpers;
        /// <summary>
        /// ItemEvents connection point. The add accessors test this field, not the list, to decide
        /// whether InitItemEvents must run.
        /// </summary>
        private UCOMIConnectionPoint m_ItemEventsCP;
        /// <summary>
        /// Counterpart of the ItemEvents helper list for the ItemEvents_10 group; it holds
        /// ItemEvents_10_SinkHelper objects only.
        /// </summary>
        private ArrayList m_aItemEvents_10Helpers;
        /// <summary>
        /// ItemEvents_10 connection point, set by InitItemEvents_10 and cleared when the group's
        /// last helper is removed.
        /// </summary>
        private UCOMIConnectionPoint m_ItemEvents_10CP;
            
        /// <summary>
        /// Finds the ItemEvents connection point by interface id and starts an empty helper list.
        /// It is called only from add accessors, under the instance lock, when the connection point
        /// field is null.
        /// </summary>
        private void InitItemEvents() {
                UCOMIConnectionPoint cp = null;
        // The cast asks this object for the connection point container interface; if that is not
        // supported, an InvalidCastException ends the add before any field is changed.
        UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
                Guid iid = new Guid(new byte[] {0x3A,0x30,0x06,0x00,0x00,0x00,0x00,0x00,0xC0,0x00,0x00,0x00,0x00,0x00,0x00,0x46});
                // A failing result from FindConnectionPoint surfaces as an exception, which leaves
                // the connection point field null and the list uncreated, so a later add simply
                // tries again.
                cpc.FindConnectionPoint(ref iid, out cp);
                m_ItemEventsCP = cp;
            // The list is created right after the connection point is stored, so once this returns
            // both fields are non-null together.
            m_aItemEventsHelpers = new ArrayList();
        }
        /// <summary>
        /// Subscribes a BeforeAttachmentSave handler. Every call advises a fresh helper, so adding
        /// the same delegate twice gives two helpers, two cookies and two callbacks per event until
        /// both are removed.
        /// </summary>
        public virtual void add_BeforeAttachmentSave(ItemEvents_BeforeAttachmentSaveEventHandler eventHandler) {
            // Every add and remove of both event groups locks on this same instance, which guards
            // all four fields against concurrent changes.
            lock(this) {
                // A null connection point means either no add has happened yet or the last helper
                // was removed; both cases need a new lookup and a new list.
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                // Unadvise takes only this cookie, so it is kept on the helper for the matching
                // remove accessor to use later.
                helper.m_dwCookie = cookie;
                // Only this event's delegate field is assigned here, and
                // remove_BeforeAttachmentSave matches on that field alone.
                helper.m_BeforeAttachmentSaveDelegate = eventHandler;
                // The helper joins the list only after Advise returns, so if Advise throws, no
                // half-registered helper is recorded.
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Unsubscribes a BeforeAttachmentSave handler by scanning helpers in insertion order for
        /// the first whose BeforeAttachmentSave delegate equals the argument. A handler that was
        /// never added, or a null list, leaves everything unchanged.
        /// </summary>
        public virtual void remove_BeforeAttachmentSave(ItemEvents_BeforeAttachmentSaveEventHandler eventHandler) {
            lock(this) {
                // The count is read once before the scan. A null list counts as zero, so the loop
                // is skipped when nothing is subscribed.
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    // Helpers added for other events carry no BeforeAttachmentSave delegate and
                    // fail the null check. Delegate Equals compares target and method, so a
                    // separately created but equal delegate also matches.
                    if (helper.m_BeforeAttachmentSaveDelegate != null && helper.m_BeforeAttachmentSaveDelegate.Equals(eventHandler)) {
                        // The helper leaves the list before Unadvise runs; its cookie is still
                        // read from the local variable.
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        // The count was taken before RemoveAt, so 1 here means the list is now
                        // empty; with helpers for Read and this event the count is 2 and the
                        // connection point is kept.
                        if (count == 1) {  // Removed the last item.
                            // Clearing both fields makes the next add run InitItemEvents again and
                            // fetch the connection point anew.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        // Leaving at the first match means the stale count and shifted indices are
                        // never used, and one call removes at most one subscription even if the
                        // delegate was added twice.
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes an AttachmentRead handler: connection point looked up on first use, one new
        /// helper advised, cookie saved, helper appended. A second add on the same object skips
        /// InitItemEvents because the connection point is already set.
        /// </summary>
        public virtual void add_AttachmentRead(ItemEvents_AttachmentReadEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AttachmentReadDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first helper whose AttachmentRead delegate equals the argument and unadvises
        /// it. With helpers [AttachmentAdd, AttachmentRead], index 0 fails the null check, index 1
        /// matches, and since the count was 2 the connection point stays.
        /// </summary>
        public virtual void remove_AttachmentRead(ItemEvents_AttachmentReadEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_AttachmentReadDelegate != null && helper.m_AttachmentReadDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes an AttachmentAdd handler. Helpers for every ItemEvents event share one list
        /// and one connection point, so this appends to the same list that the other ItemEvents
        /// accessors use.
        /// </summary>
        public virtual void add_AttachmentAdd(ItemEvents_AttachmentAddEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AttachmentAddDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one AttachmentAdd subscription. If the delegate was added twice, with helpers at
        /// indices 0 and 2, this call removes index 0 and leaves index 2 advised until a second
        /// remove.
        /// </summary>
        public virtual void remove_AttachmentAdd(ItemEvents_AttachmentAddEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_AttachmentAddDelegate != null && helper.m_AttachmentAddDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a BeforeCheckNames handler on the ItemEvents connection point. If
        /// InitItemEvents throws, nothing is stored and the exception propagates out of the lock.
        /// </summary>
        public virtual void add_BeforeCheckNames(ItemEvents_BeforeCheckNamesEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeCheckNamesDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one BeforeCheckNames subscription. A null argument never matches, because
        /// Equals(null) is false for a non-null delegate, so the call does nothing.
        /// </summary>
        public virtual void remove_BeforeCheckNames(ItemEvents_BeforeCheckNamesEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_BeforeCheckNamesDelegate != null && helper.m_BeforeCheckNamesDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Write handler with its own helper and cookie, independent of any Write
        /// handlers already added to this object.
        /// </summary>
        public virtual void add_Write(ItemEvents_WriteEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_WriteDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first matching Write subscription and unadvises its cookie; if it was the
        /// only helper in the list, the ItemEvents fields go back to null.
        /// </summary>
        public virtual void remove_Write(ItemEvents_WriteEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_WriteDelegate != null && helper.m_WriteDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Send handler. The lock is held across Advise, so a concurrent remove on
        /// this object waits until the helper is in the list.
        /// </summary>
        public virtual void add_Send(ItemEvents_SendEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SendDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one Send subscription. Example: a single Send helper gives count 1; it matches
        /// at index 0, is unadvised, and both ItemEvents fields become null.
        /// </summary>
        public virtual void remove_Send(ItemEvents_SendEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_SendDelegate != null && helper.m_SendDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a ReplyAll handler by advising a new helper on the ItemEvents connection
        /// point and keeping it, with its cookie, in the ItemEvents list.
        /// </summary>
        public virtual void add_ReplyAll(ItemEvents_ReplyAllEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ReplyAllDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first helper whose ReplyAll delegate equals the argument. Helpers for Reply
        /// are not confused with it, because the test reads only the ReplyAll delegate field.
        /// </summary>
        public virtual void remove_ReplyAll(ItemEvents_ReplyAllEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_ReplyAllDelegate != null && helper.m_ReplyAllDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Reply handler; this is distinct from ReplyAll, since each stores its
        /// delegate in a different helper field.
        /// </summary>
        public virtual void add_Reply(ItemEvents_ReplyEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ReplyDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one Reply subscription and unadvises it. With three helpers [Reply, Open,
        /// Reply], the first call removes index 0 and the other Reply helper stays active.
        /// </summary>
        public virtual void remove_Reply(ItemEvents_ReplyEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_ReplyDelegate != null && helper.m_ReplyDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Read handler on the ItemEvents connection point, creating that connection
        /// point and list first if no ItemEvents handler is currently subscribed.
        /// </summary>
        public virtual void add_Read(ItemEvents_ReadEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ReadDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one Read subscription; when the list had exactly one helper before removal, the
        /// ItemEvents state is reset so the next add starts from a new lookup.
        /// </summary>
        public virtual void remove_Read(ItemEvents_ReadEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_ReadDelegate != null && helper.m_ReadDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a PropertyChange handler. Whatever arguments the connection point delivers
        /// reach the delegate through the helper advised here.
        /// </summary>
        public virtual void add_PropertyChange(ItemEvents_PropertyChangeEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_PropertyChangeDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first helper whose PropertyChange delegate equals the argument;
        /// CustomPropertyChange subscriptions sit in other helper fields and are not touched.
        /// </summary>
        public virtual void remove_PropertyChange(ItemEvents_PropertyChangeEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_PropertyChangeDelegate != null && helper.m_PropertyChangeDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Close handler by advising a fresh ItemEvents helper; the helper stays
        /// advised until remove_Close is called with an equal delegate.
        /// </summary>
        public virtual void add_Close(ItemEvents_CloseEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CloseDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one Close subscription. Calling it when no ItemEvents handler exists finds a
        /// null list, counts zero and returns without touching the connection point.
        /// </summary>
        public virtual void remove_Close(ItemEvents_CloseEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_CloseDelegate != null && helper.m_CloseDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Forward handler on the shared ItemEvents connection point, with its own
        /// cookie recorded on the new helper.
        /// </summary>
        public virtual void add_Forward(ItemEvents_ForwardEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ForwardDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first matching Forward helper and unadvises it; any other Forward handlers
        /// added to this object remain subscribed.
        /// </summary>
        public virtual void remove_Forward(ItemEvents_ForwardEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_ForwardDelegate != null && helper.m_ForwardDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a CustomPropertyChange handler; it is kept apart from PropertyChange because
        /// it is stored in its own helper field.
        /// </summary>
        public virtual void add_CustomPropertyChange(ItemEvents_CustomPropertyChangeEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CustomPropertyChangeDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one CustomPropertyChange subscription found by delegate equality on that field
        /// only, then unadvises it by its saved cookie.
        /// </summary>
        public virtual void remove_CustomPropertyChange(ItemEvents_CustomPropertyChangeEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_CustomPropertyChangeDelegate != null && helper.m_CustomPropertyChangeDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a CustomAction handler through a newly advised ItemEvents helper appended to
        /// the end of the list.
        /// </summary>
        public virtual void add_CustomAction(ItemEvents_CustomActionEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CustomActionDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the earliest CustomAction helper whose delegate equals the argument; later
        /// matches are left for further remove calls.
        /// </summary>
        public virtual void remove_CustomAction(ItemEvents_CustomActionEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_CustomActionDelegate != null && helper.m_CustomActionDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes an Open handler, the last of the ItemEvents accessors, using the same helper
        /// and cookie steps as the others.
        /// </summary>
        public virtual void add_Open(ItemEvents_OpenEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEventsCP == null)
                    InitItemEvents();
                    
                // Create  sink helper.
                ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEventsCP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OpenDelegate = eventHandler;
                m_aItemEventsHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one Open subscription. Example: helpers [Open, Close] give count 2; Open matches
        /// at index 0, the Close helper shifts to index 0, and the connection point is kept.
        /// </summary>
        public virtual void remove_Open(ItemEvents_OpenEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
                    if (helper.m_OpenDelegate != null && helper.m_OpenDelegate.Equals(eventHandler)) {
                        m_aItemEventsHelpers.RemoveAt(index);
                        m_ItemEventsCP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEventsCP = null;
                            m_aItemEventsHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Finds the ItemEvents_10 connection point and starts its empty helper list. It is called
        /// only from ItemEvents_10 add accessors under the instance lock when that connection point
        /// is null.
        /// </summary>
        private void InitItemEvents_10() {
                UCOMIConnectionPoint cp = null;
        // Needs the same container interface as InitItemEvents; a failed cast throws before any
        // ItemEvents_10 field changes.
        UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
                // This interface id differs from the one in InitItemEvents, so the lookup returns
                // a separate connection point with its own cookies.
                Guid iid = new Guid(new byte[] {0x2B,0x30,0x06,0x00,0x00,0x00,0x00,0x00,0xC0,0x00,0x00,0x00,0x00,0x00,0x00,0x46});
                cpc.FindConnectionPoint(ref iid, out cp);
                m_ItemEvents_10CP = cp;
            // Both ItemEvents_10 fields are non-null once this returns, which the ItemEvents_10
            // add accessors rely on when they append helpers.
            m_aItemEvents_10Helpers = new ArrayList();
        }
        /// <summary>
        /// Subscribes a BeforeDelete handler, an event present only in the ItemEvents_10 group, by
        /// advising a new ItemEvents_10 helper and storing its cookie.
        /// </summary>
        public virtual void add_BeforeDelete(ItemEvents_10_BeforeDeleteEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeDeleteDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first ItemEvents_10 helper whose BeforeDelete delegate equals the argument,
        /// unadvises it, and resets the ItemEvents_10 fields if it was the last helper.
        /// </summary>
        public virtual void remove_BeforeDelete(ItemEvents_10_BeforeDeleteEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_BeforeDeleteDelegate != null && helper.m_BeforeDeleteDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        // As in the ItemEvents group, the count was read before RemoveAt, so 1
                        // means the ItemEvents_10 list has just become empty.
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a BeforeAttachmentSave handler on the ItemEvents_10 connection point. A
        /// handler added here is not found by remove_BeforeAttachmentSave, which searches the
        /// ItemEvents list.
        /// </summary>
        public virtual void add_ItemEvents_10_BeforeAttachmentSave(ItemEvents_10_BeforeAttachmentSaveEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeAttachmentSaveDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one ItemEvents_10 BeforeAttachmentSave subscription, searching only the
        /// ItemEvents_10 list; ItemEvents subscriptions of the same event are unaffected.
        /// </summary>
        public virtual void remove_ItemEvents_10_BeforeAttachmentSave(ItemEvents_10_BeforeAttachmentSaveEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_BeforeAttachmentSaveDelegate != null && helper.m_BeforeAttachmentSaveDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes an AttachmentRead handler through the ItemEvents_10 connection point, looking
        /// it up on first use.
        /// </summary>
        public virtual void add_ItemEvents_10_AttachmentRead(ItemEvents_10_AttachmentReadEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AttachmentReadDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first ItemEvents_10 helper holding an equal AttachmentRead delegate and
        /// unadvises it on the ItemEvents_10 connection point.
        /// </summary>
        public virtual void remove_ItemEvents_10_AttachmentRead(ItemEvents_10_AttachmentReadEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_AttachmentReadDelegate != null && helper.m_AttachmentReadDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes an AttachmentAdd handler in the ItemEvents_10 group; every call adds one
        /// helper and one advise, even for a delegate already present.
        /// </summary>
        public virtual void add_ItemEvents_10_AttachmentAdd(ItemEvents_10_AttachmentAddEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AttachmentAddDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one ItemEvents_10 AttachmentAdd subscription; with nothing subscribed in this
        /// group the list is null and the call does nothing.
        /// </summary>
        public virtual void remove_ItemEvents_10_AttachmentAdd(ItemEvents_10_AttachmentAddEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_AttachmentAddDelegate != null && helper.m_AttachmentAddDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a BeforeCheckNames handler on the ItemEvents_10 connection point; the helper
        /// is appended only after Advise returns its cookie.
        /// </summary>
        public virtual void add_ItemEvents_10_BeforeCheckNames(ItemEvents_10_BeforeCheckNamesEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeCheckNamesDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first matching ItemEvents_10 BeforeCheckNames helper; the scan stops at that
        /// match, so other equal subscriptions remain.
        /// </summary>
        public virtual void remove_ItemEvents_10_BeforeCheckNames(ItemEvents_10_BeforeCheckNamesEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_BeforeCheckNamesDelegate != null && helper.m_BeforeCheckNamesDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Write handler in the ItemEvents_10 group, independent of any ItemEvents
        /// Write handlers on the same object.
        /// </summary>
        public virtual void add_ItemEvents_10_Write(ItemEvents_10_WriteEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_WriteDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one ItemEvents_10 Write subscription by delegate equality and unadvises its
        /// cookie on the ItemEvents_10 connection point.
        /// </summary>
        public virtual void remove_ItemEvents_10_Write(ItemEvents_10_WriteEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_WriteDelegate != null && helper.m_WriteDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Send handler on the ItemEvents_10 connection point, creating that
        /// connection point's state if the group is empty.
        /// </summary>
        public virtual void add_ItemEvents_10_Send(ItemEvents_10_SendEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SendDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one ItemEvents_10 Send subscription. Example: helpers [BeforeDelete, Send] give
        /// count 2; Send matches at index 1 and the group stays initialized.
        /// </summary>
        public virtual void remove_ItemEvents_10_Send(ItemEvents_10_SendEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_SendDelegate != null && helper.m_SendDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a ReplyAll handler via a new ItemEvents_10 helper whose ReplyAll field
        /// carries the delegate.
        /// </summary>
        public virtual void add_ItemEvents_10_ReplyAll(ItemEvents_10_ReplyAllEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ReplyAllDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first ItemEvents_10 helper whose ReplyAll delegate equals the argument,
        /// leaving Reply helpers untouched.
        /// </summary>
        public virtual void remove_ItemEvents_10_ReplyAll(ItemEvents_10_ReplyAllEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_ReplyAllDelegate != null && helper.m_ReplyAllDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Reply handler in the ItemEvents_10 group, with its own helper and cookie.
        /// </summary>
        public virtual void add_ItemEvents_10_Reply(ItemEvents_10_ReplyEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ReplyDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one ItemEvents_10 Reply subscription; a null argument never equals a stored
        /// delegate, so passing null changes nothing.
        /// </summary>
        public virtual void remove_ItemEvents_10_Reply(ItemEvents_10_ReplyEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_ReplyDelegate != null && helper.m_ReplyDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Read handler on the ItemEvents_10 connection point; adds and removes in the
        /// ItemEvents group do not affect it.
        /// </summary>
        public virtual void add_ItemEvents_10_Read(ItemEvents_10_ReadEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ReadDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first matching ItemEvents_10 Read helper and unadvises it; if it was the
        /// sole helper, the ItemEvents_10 fields are cleared.
        /// </summary>
        public virtual void remove_ItemEvents_10_Read(ItemEvents_10_ReadEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_ReadDelegate != null && helper.m_ReadDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a PropertyChange handler in the ItemEvents_10 group by advising a fresh
        /// helper and keeping it in the ItemEvents_10 list.
        /// </summary>
        public virtual void add_ItemEvents_10_PropertyChange(ItemEvents_10_PropertyChangeEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_PropertyChangeDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one ItemEvents_10 PropertyChange subscription, matching only on the
        /// PropertyChange field of each helper.
        /// </summary>
        public virtual void remove_ItemEvents_10_PropertyChange(ItemEvents_10_PropertyChangeEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_PropertyChangeDelegate != null && helper.m_PropertyChangeDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Close handler on the ItemEvents_10 connection point; the helper stays
        /// advised until a matching remove runs.
        /// </summary>
        public virtual void add_ItemEvents_10_Close(ItemEvents_10_CloseEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CloseDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one ItemEvents_10 Close subscription. Example: a single Close helper gives count
        /// 1, so after Unadvise both ItemEvents_10 fields become null.
        /// </summary>
        public virtual void remove_ItemEvents_10_Close(ItemEvents_10_CloseEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_CloseDelegate != null && helper.m_CloseDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a Forward handler in the ItemEvents_10 group, storing the cookie returned by
        /// Advise on the new helper.
        /// </summary>
        public virtual void add_ItemEvents_10_Forward(ItemEvents_10_ForwardEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ForwardDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the earliest ItemEvents_10 helper with an equal Forward delegate and unadvises
        /// its cookie.
        /// </summary>
        public virtual void remove_ItemEvents_10_Forward(ItemEvents_10_ForwardEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_ForwardDelegate != null && helper.m_ForwardDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a CustomPropertyChange handler on the ItemEvents_10 connection point through
        /// its own helper field.
        /// </summary>
        public virtual void add_ItemEvents_10_CustomPropertyChange(ItemEvents_10_CustomPropertyChangeEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CustomPropertyChangeDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one ItemEvents_10 CustomPropertyChange subscription; PropertyChange helpers in
        /// the same list fail the null check and are skipped.
        /// </summary>
        public virtual void remove_ItemEvents_10_CustomPropertyChange(ItemEvents_10_CustomPropertyChangeEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_CustomPropertyChangeDelegate != null && helper.m_CustomPropertyChangeDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes a CustomAction handler in the ItemEvents_10 group; repeated adds of one
        /// delegate produce repeated callbacks.
        /// </summary>
        public virtual void add_ItemEvents_10_CustomAction(ItemEvents_10_CustomActionEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CustomActionDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first ItemEvents_10 helper with an equal CustomAction delegate, so one call
        /// undoes exactly one earlier add.
        /// </summary>
        public virtual void remove_ItemEvents_10_CustomAction(ItemEvents_10_CustomActionEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_CustomActionDelegate != null && helper.m_CustomActionDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Subscribes an Open handler, the last ItemEvents_10 accessor, following the same lookup,
        /// advise, cookie and append steps.
        /// </summary>
        public virtual void add_ItemEvents_10_Open(ItemEvents_10_OpenEventHandler eventHandler) {
            lock(this) {
                if (m_ItemEvents_10CP == null)
                    InitItemEvents_10();
                    
                // Create  sink helper.
                ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
                int cookie = 0;

                // Insert into the connection point.
                m_ItemEvents_10CP.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OpenDelegate = eventHandler;
                m_aItemEvents_10Helpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one ItemEvents_10 Open subscription by delegate equality; when the list had one
        /// helper before removal, the group's state resets for the next add.
        /// </summary>
        public virtual void remove_ItemEvents_10_Open(ItemEvents_10_OpenEventHandler eventHandler) {
            lock(this) {
                int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
                for (int index = 0; index < count; index ++) {
                    ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
                    if (helper.m_OpenDelegate != null && helper.m_OpenDelegate.Equals(eventHandler)) {
                        m_aItemEvents_10Helpers.RemoveAt(index);
                        m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
                        if (count == 1) {  // Removed the last item.
                            m_ItemEvents_10CP = null;
                            m_aItemEvents_10Helpers = null;
                        }
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Internal, so code outside this assembly cannot create instances with new.
        /// </summary>
        internal DistListItem() {
        }
        public virtual void Dispose() {
            // Looks up object's non-public instance Finalize method by reflection and invokes it
            // on this instance; it does not take the instance lock or touch the event fields.
            typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            // Suppressing finalization afterwards keeps the garbage collector from running this
            // object's finalizer again.
            GC.SuppressFinalize(this);
        }
    }
}

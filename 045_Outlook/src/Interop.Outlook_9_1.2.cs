namespace Outlook {
    
    
    /// <summary>
    /// With ClassInterfaceType.None no class interface is generated for COM callers, and the class
    /// is reached only through the interfaces it lists.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("00061030-0000-0000-C000-000000000046")]
    public class AppointmentItem : Outlook.__AppointmentItem, Outlook.ItemEvents_Event, Outlook.ItemEvents_10_Event {
        
        /// <summary>
        /// Sinks currently advised on m_ItemEventsCP, one per subscribed handler, across all
        /// ItemEvents events. It is null exactly when m_ItemEventsCP is null.
        /// </summary>
        private System.Collections.ArrayList m_aItemEventsHelpers;
        
        /// <summary>
        /// Connection point for the ItemEvents source interface. It is null until the first add,
        /// and null again after the last ItemEvents handler is removed.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEventsCP;
        
        /// <summary>
        /// Sinks currently advised on m_ItemEvents_10CP, one per subscribed ItemEvents_10 handler.
        /// It is null exactly when m_ItemEvents_10CP is null.
        /// </summary>
        private System.Collections.ArrayList m_aItemEvents_10Helpers;
        
        /// <summary>
        /// Connection point for the ItemEvents_10 source interface. It is kept apart from
        /// m_ItemEventsCP so each interface connects and disconnects on its own.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEvents_10CP;
        
        /// <summary>
        /// Looks up the ItemEvents connection point and starts an empty sink list. It is only
        /// called under the lock and only while m_ItemEventsCP is null.
        /// </summary>
        private void InitItemEvents() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // The cast asks the underlying COM object for its connection point container
            // interface. It succeeds only if the object exposes connection points.
            System.Runtime.InteropServices.UCOMIConnectionPointContainer pCPC = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(this));
            // Identifier of the outgoing interface whose connection point is looked up here.
            // ItemEvents_SinkHelper objects are advised on it, so it has to match the interface
            // those sinks implement.
            System.Guid g = new System.Guid(new byte[] { 58, 48, 6, 0, 0, 0, 0, 0, 192, 0, 0, 0, 0, 0, 0, 70 });
            // Through this interop interface a failing lookup surfaces as an exception. In that
            // case neither field is assigned, m_ItemEventsCP stays null, and the next add tries
            // again.
            pCPC.FindConnectionPoint(ref g, out pCP);
            this.m_ItemEventsCP = ((System.Runtime.InteropServices.UCOMIConnectionPoint)(pCP));
            // The list is set together with the connection point, which keeps the rule that both
            // are null or both are set.
            this.m_aItemEventsHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Subscribing advises a new sink on the ItemEvents connection point. Unsubscribing finds
        /// that sink by delegate, unadvises it with its cookie, and releases the connection point
        /// when no ItemEvents sink remains.
        /// </summary>
        public virtual new event ItemEvents_BeforeAttachmentSaveEventHandler BeforeAttachmentSave {
            add {
                // Every add and remove accessor of both event interfaces locks on this same
                // instance. The null check, the lazy init and the list updates therefore cannot
                // interleave between threads. Any other code that locks on this object contends
                // for the same lock.
                System.Threading.Monitor.Enter(this);
                try {
                    // Lazy setup: the connection point and list are created on the first add, and
                    // again after the last remove has cleared them.
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    // A new sink is created per add. It carries only this event's delegate.
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // Every handler gets its own sink and its own connection; one shared sink is
                    // never reused. If Advise throws, the sink is never added to the list, so the
                    // list holds no entry without a live cookie.
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    // The cookie is kept on the sink because remove finds the sink by its delegate
                    // and then needs this cookie for Unadvise.
                    SH.m_dwCookie = cookie;
                    // Only this one delegate field is set on the sink. That is how remove later
                    // tells which event a sink was registered for.
                    SH.m_BeforeAttachmentSaveDelegate = value;
                    // The list is the only record remove searches. It also keeps the sink
                    // referenced from managed code for as long as the subscription lasts.
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    // When n is 0 the loop body never runs and the call has no effect.
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        // Each sink carries exactly one delegate and leaves the others null, so
                        // the null test skips sinks that belong to other events. Equals compares
                        // target and method, so an equal delegate created separately from the one
                        // added still matches. Only the first matching sink is removed. A handler
                        // added twice needs two removes, and removing a handler that was never
                        // added changes nothing.
                        if (((SH.m_BeforeAttachmentSaveDelegate != null) 
                                    && SH.m_BeforeAttachmentSaveDelegate.Equals(value))) {
                            // The helper leaves the list before Unadvise runs. If Unadvise throws,
                            // the sink is already gone from the list, and the exception passes
                            // through finally, which still releases the lock.
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            // This is the cookie that Advise returned for this sink. It is the
                            // only thing that tells the event source which connection to drop.
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            // n holds the count from before RemoveAt. So n > 1 means other
                            // handlers of this interface are still connected, and the connection
                            // point has to stay. When n is 1, the list has just become empty and
                            // control falls through to the reset below.
                            if ((n > 1)) {
                                // Breaking right after RemoveAt also protects the loop. The list
                                // has shrunk by one, so continuing against the old n would index
                                // past its end.
                                break;
                            }
                            // No sinks are left, so the connection point and the list both go back
                            // to null. The next add to any event of this interface then calls
                            // InitItemEvents again and looks up a fresh connection point. All
                            // ItemEvents events share this list, so this reset happens only when
                            // the last handler of any ItemEvents event is removed, not the last
                            // handler of this event.
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using the sink's m_AttachmentReadDelegate and the
        /// shared ItemEvents connection and list.
        /// </summary>
        public virtual new event ItemEvents_AttachmentReadEventHandler AttachmentRead {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_AttachmentReadDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_AttachmentReadDelegate != null) 
                                    && SH.m_AttachmentReadDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_AttachmentAddDelegate. Removing this
        /// handler keeps the connection open while any other ItemEvents handler is still
        /// subscribed.
        /// </summary>
        public virtual new event ItemEvents_AttachmentAddEventHandler AttachmentAdd {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_AttachmentAddDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_AttachmentAddDelegate != null) 
                                    && SH.m_AttachmentAddDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_BeforeCheckNamesDelegate on a sink of its
        /// own.
        /// </summary>
        public virtual new event ItemEvents_BeforeCheckNamesEventHandler BeforeCheckNames {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_BeforeCheckNamesDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_BeforeCheckNamesDelegate != null) 
                                    && SH.m_BeforeCheckNamesDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_WriteDelegate. A handler added here is not
        /// found by removing it from ItemEvents_10_Write.
        /// </summary>
        public virtual new event ItemEvents_WriteEventHandler Write {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_WriteDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_WriteDelegate != null) 
                                    && SH.m_WriteDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_SendDelegate on the ItemEvents connection.
        /// </summary>
        public virtual new event ItemEvents_SendEventHandler Send {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_SendDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_SendDelegate != null) 
                                    && SH.m_SendDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_ReplyAllDelegate.
        /// </summary>
        public virtual new event ItemEvents_ReplyAllEventHandler ReplyAll {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReplyAllDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_ReplyAllDelegate != null) 
                                    && SH.m_ReplyAllDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_ReplyDelegate. Reply and ReplyAll handlers
        /// sit on separate sinks, so removing one never drops the other.
        /// </summary>
        public virtual new event ItemEvents_ReplyEventHandler Reply {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReplyDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_ReplyDelegate != null) 
                                    && SH.m_ReplyDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_ReadDelegate.
        /// </summary>
        public virtual new event ItemEvents_ReadEventHandler Read {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReadDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_ReadDelegate != null) 
                                    && SH.m_ReadDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_PropertyChangeDelegate.
        /// CustomPropertyChange is a separate event with its own field.
        /// </summary>
        public virtual new event ItemEvents_PropertyChangeEventHandler PropertyChange {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_PropertyChangeDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_PropertyChangeDelegate != null) 
                                    && SH.m_PropertyChangeDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_CloseDelegate on the ItemEvents
        /// connection.
        /// </summary>
        public virtual new event ItemEvents_CloseEventHandler Close {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CloseDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_CloseDelegate != null) 
                                    && SH.m_CloseDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_ForwardDelegate.
        /// </summary>
        public virtual new event ItemEvents_ForwardEventHandler Forward {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ForwardDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_ForwardDelegate != null) 
                                    && SH.m_ForwardDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_CustomPropertyChangeDelegate.
        /// </summary>
        public virtual new event ItemEvents_CustomPropertyChangeEventHandler CustomPropertyChange {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CustomPropertyChangeDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_CustomPropertyChangeDelegate != null) 
                                    && SH.m_CustomPropertyChangeDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_CustomActionDelegate.
        /// </summary>
        public virtual new event ItemEvents_CustomActionEventHandler CustomAction {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CustomActionDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_CustomActionDelegate != null) 
                                    && SH.m_CustomActionDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as BeforeAttachmentSave, using m_OpenDelegate. Removing the last ItemEvents
        /// handler of any kind, this one included, clears m_ItemEventsCP.
        /// </summary>
        public virtual new event ItemEvents_OpenEventHandler Open {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_OpenDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_OpenDelegate != null) 
                                    && SH.m_OpenDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Counterpart of InitItemEvents for ItemEvents_10. It touches only the _10 fields, so a
        /// first add here leaves an existing ItemEvents connection alone.
        /// </summary>
        private void InitItemEvents_10() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // As in InitItemEvents, the cast is a query for the connection point container on the
            // underlying object.
            System.Runtime.InteropServices.UCOMIConnectionPointContainer pCPC = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(this));
            // A different source interface from the one in InitItemEvents.
            // ItemEvents_10_SinkHelper objects are advised on it, so it has to match the interface
            // those sinks implement.
            System.Guid g = new System.Guid(new byte[] { 43, 48, 6, 0, 0, 0, 0, 0, 192, 0, 0, 0, 0, 0, 0, 70 });
            // A failed lookup leaves m_ItemEvents_10CP null, so the next ItemEvents_10 add tries
            // again.
            pCPC.FindConnectionPoint(ref g, out pCP);
            this.m_ItemEvents_10CP = ((System.Runtime.InteropServices.UCOMIConnectionPoint)(pCP));
            this.m_aItemEvents_10Helpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Only the ItemEvents_10 interface has this event, so it carries no prefix. Its sinks live
        /// in m_aItemEvents_10Helpers and follow the same add and remove rules as the ItemEvents
        /// events.
        /// </summary>
        public virtual new event ItemEvents_10_BeforeDeleteEventHandler BeforeDelete {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    // An ItemEvents_10 sink, never mixed into the ItemEvents list, because each
                    // list is only unadvised on its own connection point.
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_BeforeDeleteDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_BeforeDeleteDelegate != null) 
                                    && SH.m_BeforeDeleteDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            // As in the ItemEvents accessors, n is the count from before RemoveAt,
                            // so only the removal of the last ItemEvents_10 sink falls through to
                            // the reset.
                            if ((n > 1)) {
                                break;
                            }
                            // Clearing both fields makes the next ItemEvents_10 add call
                            // InitItemEvents_10 again. The ItemEvents connection is not affected.
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of BeforeAttachmentSave. Its handler sits on an ItemEvents_10
        /// sink, so removing it from the unprefixed BeforeAttachmentSave event finds nothing.
        /// </summary>
        public virtual new event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_BeforeAttachmentSave {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_BeforeAttachmentSaveDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_BeforeAttachmentSaveDelegate != null) 
                                    && SH.m_BeforeAttachmentSaveDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of AttachmentRead, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_AttachmentRead {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_AttachmentReadDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_AttachmentReadDelegate != null) 
                                    && SH.m_AttachmentReadDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of AttachmentAdd, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_AttachmentAdd {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_AttachmentAddDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_AttachmentAddDelegate != null) 
                                    && SH.m_AttachmentAddDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of BeforeCheckNames, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_BeforeCheckNames {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_BeforeCheckNamesDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_BeforeCheckNamesDelegate != null) 
                                    && SH.m_BeforeCheckNamesDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of Write. It has a separate connection from Write, so subscribing
        /// to both means both sinks are advised.
        /// </summary>
        public virtual new event ItemEvents_10_WriteEventHandler ItemEvents_10_Write {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_WriteDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_WriteDelegate != null) 
                                    && SH.m_WriteDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of Send, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_SendEventHandler ItemEvents_10_Send {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_SendDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_SendDelegate != null) 
                                    && SH.m_SendDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of ReplyAll, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_ReplyAll {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReplyAllDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_ReplyAllDelegate != null) 
                                    && SH.m_ReplyAllDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of Reply, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_ReplyEventHandler ItemEvents_10_Reply {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReplyDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_ReplyDelegate != null) 
                                    && SH.m_ReplyDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of Read, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_ReadEventHandler ItemEvents_10_Read {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReadDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_ReadDelegate != null) 
                                    && SH.m_ReadDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of PropertyChange, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_PropertyChange {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_PropertyChangeDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_PropertyChangeDelegate != null) 
                                    && SH.m_PropertyChangeDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of Close, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_CloseEventHandler ItemEvents_10_Close {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CloseDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_CloseDelegate != null) 
                                    && SH.m_CloseDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of Forward, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_ForwardEventHandler ItemEvents_10_Forward {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ForwardDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_ForwardDelegate != null) 
                                    && SH.m_ForwardDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of CustomPropertyChange, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_CustomPropertyChange {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CustomPropertyChangeDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_CustomPropertyChangeDelegate != null) 
                                    && SH.m_CustomPropertyChangeDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of CustomAction, kept in the _10 sink list.
        /// </summary>
        public virtual new event ItemEvents_10_CustomActionEventHandler ItemEvents_10_CustomAction {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CustomActionDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_CustomActionDelegate != null) 
                                    && SH.m_CustomActionDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ItemEvents_10 version of Open. Removing the last _10 handler clears only the _10
        /// connection point and list.
        /// </summary>
        public virtual new event ItemEvents_10_OpenEventHandler ItemEvents_10_Open {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(((object)(SH)), out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_OpenDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_OpenDelegate != null) 
                                    && SH.m_OpenDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Internal, so code outside this assembly can obtain instances but not construct them.
        /// </summary>
        internal AppointmentItem() {
        }
        
        /// <summary>
        /// Finalize is protected on object, so it is reached through reflection here.
        /// SuppressFinalize afterwards stops the garbage collector from running it a second time.
        /// This method leaves the connection points and sink lists as they are.
        /// </summary>
        public virtual void Dispose() {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}

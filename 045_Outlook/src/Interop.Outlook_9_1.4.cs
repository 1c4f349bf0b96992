namespace Outlook
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    /// <summary>
    /// Sink handed to the COM source for one subscription. It holds the handler and the cookie
    /// needed to end that connection.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class NameSpaceEvents_SinkHelper : NameSpaceEvents
    {
        public NameSpaceEvents_OptionsPagesAddEventHandler m_OptionsPagesAddDelegate;
        public int m_dwCookie;

        public void OptionsPagesAdd(PropertyPages PageArray, MAPIFolder Folder)
        {
            // The delegate is null until the owner sets it after Advise, so an event that arrives
            // in between is dropped.
            if (this.m_OptionsPagesAddDelegate != null)
            {
                this.m_OptionsPagesAddDelegate(PageArray, Folder);
            }
        }

        /// <summary>
        /// A cookie of zero marks a helper that has not been advised yet.
        /// </summary>
        internal NameSpaceEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OptionsPagesAddDelegate = null;
        }
    }

    [Guid("0006308b-0000-0000-c000-000000000046"), ClassInterface(ClassInterfaceType.None)]
    public class NameSpace : __NameSpace, NameSpaceEvents_Event
    {
        private ArrayList m_aNameSpaceEventsHelpers;
        private UCOMIConnectionPoint m_NameSpaceEventsCP;

        private void InitNameSpaceEvents()
        {
            UCOMIConnectionPoint ppCP = null;
            UCOMIConnectionPointContainer container = (UCOMIConnectionPointContainer) this;
            // The id names the event interface the sink helper implements; FindConnectionPoint
            // uses it to pick the matching connection point.
            Guid riid = new Guid(new byte[] { 

                0x8c, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 0x46
             });
            container.FindConnectionPoint(ref riid, out ppCP);
            this.m_NameSpaceEventsCP = (UCOMIConnectionPoint) ppCP;
            this.m_aNameSpaceEventsHelpers = new ArrayList();
        }

        public override void add_OptionsPagesAdd(NameSpaceEvents_OptionsPagesAddEventHandler value)
        {
            // Locking on the instance keeps lazy setup, Advise and the list add atomic against a
            // concurrent add or remove on the same object.
            Monitor.Enter(this);
            try
            {
                // A null connection point means no handler is subscribed, either at first use or
                // after the last one was removed; it is then looked up again.
                if (this.m_NameSpaceEventsCP == null)
                {
                    this.InitNameSpaceEvents();
                }
                NameSpaceEvents_SinkHelper helper = new NameSpaceEvents_SinkHelper();
                int pdwCookie = 0;
                // The helper is advised before its delegate is set; a call that comes in between
                // finds null and is skipped.
                this.m_NameSpaceEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_OptionsPagesAddDelegate = value;
                this.m_aNameSpaceEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void remove_OptionsPagesAdd(NameSpaceEvents_OptionsPagesAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Count is read before any removal so the test below sees the size the list had on
                // entry.
                int count = this.m_aNameSpaceEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        NameSpaceEvents_SinkHelper helper = (NameSpaceEvents_SinkHelper) this.m_aNameSpaceEventsHelpers[index];
                        // Only the first helper holding an equal delegate is removed; a handler
                        // added twice needs two removes.
                        if (((helper.m_OptionsPagesAddDelegate != null) && helper.m_OptionsPagesAddDelegate.Equals(value)))
                        {
                            this.m_aNameSpaceEventsHelpers.RemoveAt(index);
                            this.m_NameSpaceEventsCP.Unadvise(helper.m_dwCookie);
                            // With one helper on entry, the list is now empty, so the connection
                            // point and list are dropped and the next add looks them up again.
                            if (count <= 1)
                            {
                                this.m_NameSpaceEventsCP = null;
                                this.m_aNameSpaceEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        internal NameSpace()
        {
        }

        /// <summary>
        /// GC.SuppressFinalize comes after the explicit Finalize call, so the finalizer does not
        /// run a second time when the object is collected.
        /// </summary>
        public virtual void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for one group-collection subscription; each instance carries one delegate, and the
    /// others stay null.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class OutlookBarGroupsEvents_SinkHelper : OutlookBarGroupsEvents
    {
        public OutlookBarGroupsEvents_BeforeGroupRemoveEventHandler m_BeforeGroupRemoveDelegate;
        public OutlookBarGroupsEvents_BeforeGroupAddEventHandler m_BeforeGroupAddDelegate;
        public OutlookBarGroupsEvents_GroupAddEventHandler m_GroupAddDelegate;
        public int m_dwCookie;

        /// <summary>
        /// Cancel is passed by reference, so a handler that sets it true hands that choice back to
        /// the source.
        /// </summary>
        public void BeforeGroupRemove(OutlookBarGroup Item, ref bool Cancel)
        {
            if (this.m_BeforeGroupRemoveDelegate != null)
            {
                this.m_BeforeGroupRemoveDelegate(Item, ref Cancel);
            }
        }

        /// <summary>
        /// Cancel is passed by reference, so setting it true in the handler is seen by the source
        /// once this returns.
        /// </summary>
        public void BeforeGroupAdd(ref bool Cancel)
        {
            if (this.m_BeforeGroupAddDelegate != null)
            {
                this.m_BeforeGroupAddDelegate(ref Cancel);
            }
        }

        public void GroupAdd(OutlookBarGroup Item)
        {
            if (this.m_GroupAddDelegate != null)
            {
                this.m_GroupAddDelegate(Item);
            }
        }

        internal OutlookBarGroupsEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_BeforeGroupRemoveDelegate = null;
            this.m_BeforeGroupAddDelegate = null;
            this.m_GroupAddDelegate = null;
        }
    }

    [Guid("00063056-0000-0000-c000-000000000046"), ClassInterface(ClassInterfaceType.None)]
    public class OutlookBarGroups : __OutlookBarGroups, OutlookBarGroupsEvents_Event
    {
        private ArrayList m_aOutlookBarGroupsEventsHelpers;
        private UCOMIConnectionPoint m_OutlookBarGroupsEventsCP;

        private void InitOutlookBarGroupsEvents()
        {
            UCOMIConnectionPoint ppCP = null;
            UCOMIConnectionPointContainer container = (UCOMIConnectionPointContainer) this;
            // The id names the event interface this source fires; it has to be the same interface
            // the sink helper implements, or FindConnectionPoint finds no match.
            Guid riid = new Guid(new byte[] { 

                0x7b, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 0x46
             });
            // The connection point is looked up once and reused by every later add until the last
            // handler is removed.
            container.FindConnectionPoint(ref riid, out ppCP);
            this.m_OutlookBarGroupsEventsCP = (UCOMIConnectionPoint) ppCP;
            this.m_aOutlookBarGroupsEventsHelpers = new ArrayList();
        }

        /// <summary>
        /// Each handler gets its own sink and its own connection, so the source calls every method
        /// of that sink; only BeforeGroupRemove forwards, because no other delegate is set on it.
        /// </summary>
        public override void add_BeforeGroupRemove(OutlookBarGroupsEvents_BeforeGroupRemoveEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarGroupsEventsCP == null)
                {
                    this.InitOutlookBarGroupsEvents();
                }
                // A fresh helper per subscription means adding the same handler twice makes two
                // connections, and it takes two removes to drop both.
                OutlookBarGroupsEvents_SinkHelper helper = new OutlookBarGroupsEvents_SinkHelper();
                int pdwCookie = 0;
                // Advise must succeed before the helper goes into the list; if it throws, nothing
                // is recorded, so no connection is left without a cookie.
                this.m_OutlookBarGroupsEventsCP.Advise(helper, out pdwCookie);
                // The cookie returned by Advise is the only handle Unadvise accepts, so it is kept
                // on the helper that owns the connection.
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeGroupRemoveDelegate = value;
                this.m_aOutlookBarGroupsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void remove_BeforeGroupRemove(OutlookBarGroupsEvents_BeforeGroupRemoveEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Count is taken before RemoveAt, so the test further down sees the size the list
                // had before this removal.
                int count = this.m_aOutlookBarGroupsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarGroupsEvents_SinkHelper helper = (OutlookBarGroupsEvents_SinkHelper) this.m_aOutlookBarGroupsEventsHelpers[index];
                        // Delegate Equals matches on target and method, so removing a handler
                        // built anew from the same method finds the helper. A null handler never
                        // matches, and the call does nothing.
                        if (((helper.m_BeforeGroupRemoveDelegate != null) && helper.m_BeforeGroupRemoveDelegate.Equals(value)))
                        {
                            // Only the first matching helper is removed and the loop then stops;
                            // later duplicates stay subscribed.
                            this.m_aOutlookBarGroupsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarGroupsEventsCP.Unadvise(helper.m_dwCookie);
                            // A count of one before removal means the list is now empty, so the
                            // connection point and list are dropped and the next add looks them up
                            // again.
                            if (count <= 1)
                            {
                                this.m_OutlookBarGroupsEventsCP = null;
                                this.m_aOutlookBarGroupsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void add_BeforeGroupAdd(OutlookBarGroupsEvents_BeforeGroupAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarGroupsEventsCP == null)
                {
                    this.InitOutlookBarGroupsEvents();
                }
                OutlookBarGroupsEvents_SinkHelper helper = new OutlookBarGroupsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarGroupsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeGroupAddDelegate = value;
                this.m_aOutlookBarGroupsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void remove_BeforeGroupAdd(OutlookBarGroupsEvents_BeforeGroupAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aOutlookBarGroupsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarGroupsEvents_SinkHelper helper = (OutlookBarGroupsEvents_SinkHelper) this.m_aOutlookBarGroupsEventsHelpers[index];
                        if (((helper.m_BeforeGroupAddDelegate != null) && helper.m_BeforeGroupAddDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarGroupsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarGroupsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarGroupsEventsCP = null;
                                this.m_aOutlookBarGroupsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void add_GroupAdd(OutlookBarGroupsEvents_GroupAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarGroupsEventsCP == null)
                {
                    this.InitOutlookBarGroupsEvents();
                }
                OutlookBarGroupsEvents_SinkHelper helper = new OutlookBarGroupsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarGroupsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_GroupAddDelegate = value;
                this.m_aOutlookBarGroupsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void remove_GroupAdd(OutlookBarGroupsEvents_GroupAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aOutlookBarGroupsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarGroupsEvents_SinkHelper helper = (OutlookBarGroupsEvents_SinkHelper) this.m_aOutlookBarGroupsEventsHelpers[index];
                        if (((helper.m_GroupAddDelegate != null) && helper.m_GroupAddDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarGroupsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarGroupsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarGroupsEventsCP = null;
                                this.m_aOutlookBarGroupsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        internal OutlookBarGroups()
        {
        }

        public virtual void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for one pane subscription; only the delegate its owner set is non-null, so the other
    /// event is ignored.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class OutlookBarPaneEvents_SinkHelper : OutlookBarPaneEvents
    {
        public OutlookBarPaneEvents_BeforeGroupSwitchEventHandler m_BeforeGroupSwitchDelegate;
        public OutlookBarPaneEvents_BeforeNavigateEventHandler m_BeforeNavigateDelegate;
        public int m_dwCookie;

        /// <summary>
        /// Cancel goes back by reference, so a handler that sets it true passes that choice back to
        /// the source.
        /// </summary>
        public void BeforeGroupSwitch(OutlookBarGroup Group, ref bool Cancel)
        {
            if (this.m_BeforeGroupSwitchDelegate != null)
            {
                this.m_BeforeGroupSwitchDelegate(Group, ref Cancel);
            }
        }

        /// <summary>
        /// Cancel goes back by reference, so a handler that sets it true passes that choice back to
        /// the source.
        /// </summary>
        public void BeforeNavigate(OutlookBarShortcut Shortcut, ref bool Cancel)
        {
            if (this.m_BeforeNavigateDelegate != null)
            {
                this.m_BeforeNavigateDelegate(Shortcut, ref Cancel);
            }
        }

        internal OutlookBarPaneEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_BeforeGroupSwitchDelegate = null;
            this.m_BeforeNavigateDelegate = null;
        }
    }

    [Guid("00063055-0000-0000-c000-000000000046"), ClassInterface(ClassInterfaceType.None)]
    public class OutlookBarPane : __OutlookBarPane, OutlookBarPaneEvents_Event
    {
        private ArrayList m_aOutlookBarPaneEventsHelpers;
        private UCOMIConnectionPoint m_OutlookBarPaneEventsCP;

        private void InitOutlookBarPaneEvents()
        {
            UCOMIConnectionPoint ppCP = null;
            UCOMIConnectionPointContainer container = (UCOMIConnectionPointContainer) this;
            Guid riid = new Guid(new byte[] { 

                0x7a, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 0x46
             });
            container.FindConnectionPoint(ref riid, out ppCP);
            this.m_OutlookBarPaneEventsCP = (UCOMIConnectionPoint) ppCP;
            this.m_aOutlookBarPaneEventsHelpers = new ArrayList();
        }

        /// <summary>
        /// Lazy setup, Advise and the list add happen under the instance lock, so they cannot
        /// interleave with a remove.
        /// </summary>
        public override void add_BeforeGroupSwitch(OutlookBarPaneEvents_BeforeGroupSwitchEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarPaneEventsCP == null)
                {
                    this.InitOutlookBarPaneEvents();
                }
                OutlookBarPaneEvents_SinkHelper helper = new OutlookBarPaneEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarPaneEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeGroupSwitchDelegate = value;
                this.m_aOutlookBarPaneEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void remove_BeforeGroupSwitch(OutlookBarPaneEvents_BeforeGroupSwitchEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Count is taken before RemoveAt; a value of one means the list is empty after
                // this removal.
                int count = this.m_aOutlookBarPaneEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarPaneEvents_SinkHelper helper = (OutlookBarPaneEvents_SinkHelper) this.m_aOutlookBarPaneEventsHelpers[index];
                        if (((helper.m_BeforeGroupSwitchDelegate != null) && helper.m_BeforeGroupSwitchDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarPaneEventsHelpers.RemoveAt(index);
                            // Unadvise runs after the helper has left the list, using the cookie
                            // saved when it was advised.
                            this.m_OutlookBarPaneEventsCP.Unadvise(helper.m_dwCookie);
                            // Dropping the connection point here makes the next add look it up
                            // again.
                            if (count <= 1)
                            {
                                this.m_OutlookBarPaneEventsCP = null;
                                this.m_aOutlookBarPaneEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void add_BeforeNavigate(OutlookBarPaneEvents_BeforeNavigateEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarPaneEventsCP == null)
                {
                    this.InitOutlookBarPaneEvents();
                }
                OutlookBarPaneEvents_SinkHelper helper = new OutlookBarPaneEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarPaneEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeNavigateDelegate = value;
                this.m_aOutlookBarPaneEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void remove_BeforeNavigate(OutlookBarPaneEvents_BeforeNavigateEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aOutlookBarPaneEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarPaneEvents_SinkHelper helper = (OutlookBarPaneEvents_SinkHelper) this.m_aOutlookBarPaneEventsHelpers[index];
                        if (((helper.m_BeforeNavigateDelegate != null) && helper.m_BeforeNavigateDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarPaneEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarPaneEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarPaneEventsCP = null;
                                this.m_aOutlookBarPaneEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        internal OutlookBarPane()
        {
        }

        public virtual void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for one shortcut-collection subscription; each instance forwards just the one event its
    /// owner set.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class OutlookBarShortcutsEvents_SinkHelper : OutlookBarShortcutsEvents
    {
        public OutlookBarShortcutsEvents_BeforeShortcutRemoveEventHandler m_BeforeShortcutRemoveDelegate;
        public OutlookBarShortcutsEvents_BeforeShortcutAddEventHandler m_BeforeShortcutAddDelegate;
        public OutlookBarShortcutsEvents_ShortcutAddEventHandler m_ShortcutAddDelegate;
        public int m_dwCookie;

        /// <summary>
        /// Cancel goes back by reference, so a handler that sets it true passes that choice back to
        /// the source.
        /// </summary>
        public void BeforeShortcutRemove(OutlookBarShortcut Item, ref bool Cancel)
        {
            if (this.m_BeforeShortcutRemoveDelegate != null)
            {
                this.m_BeforeShortcutRemoveDelegate(Item, ref Cancel);
            }
        }

        /// <summary>
        /// Cancel goes back by reference, so a handler that sets it true passes that choice back to
        /// the source.
        /// </summary>
        public void BeforeShortcutAdd(ref bool Cancel)
        {
            if (this.m_BeforeShortcutAddDelegate != null)
            {
                this.m_BeforeShortcutAddDelegate(ref Cancel);
            }
        }

        public void ShortcutAdd(OutlookBarShortcut Item)
        {
            if (this.m_ShortcutAddDelegate != null)
            {
                this.m_ShortcutAddDelegate(Item);
            }
        }

        internal OutlookBarShortcutsEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_BeforeShortcutRemoveDelegate = null;
            this.m_BeforeShortcutAddDelegate = null;
            this.m_ShortcutAddDelegate = null;
        }
    }

    [ClassInterface(ClassInterfaceType.None), Guid("00063057-0000-0000-c000-000000000046")]
    public class OutlookBarShortcuts : __OutlookBarShortcuts, OutlookBarShortcutsEvents_Event
    {
        private ArrayList m_aOutlookBarShortcutsEventsHelpers;
        private UCOMIConnectionPoint m_OutlookBarShortcutsEventsCP;
        private void InitOutlookBarShortcutsEvents()
        {
            UCOMIConnectionPoint ppCP = null;
            UCOMIConnectionPointContainer container = (UCOMIConnectionPointContainer) this;
            // The id names the event interface the shortcut sink implements; the connection point
            // is chosen by it.
            Guid riid = new Guid(new byte[] { 

                0x7c, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 0x46
             });
            container.FindConnectionPoint(ref riid, out ppCP);
            this.m_OutlookBarShortcutsEventsCP = (UCOMIConnectionPoint) ppCP;
            this.m_aOutlookBarShortcutsEventsHelpers = new ArrayList();
        }

        /// <summary>
        /// Each subscription gets its own sink and connection, made under the instance lock.
        /// </summary>
        public override void add_BeforeShortcutRemove(OutlookBarShortcutsEvents_BeforeShortcutRemoveEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarShortcutsEventsCP == null)
                {
                    this.InitOutlookBarShortcutsEvents();
                }
                OutlookBarShortcutsEvents_SinkHelper helper = new OutlookBarShortcutsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarShortcutsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeShortcutRemoveDelegate = value;
                this.m_aOutlookBarShortcutsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void remove_BeforeShortcutRemove(OutlookBarShortcutsEvents_BeforeShortcutRemoveEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aOutlookBarShortcutsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarShortcutsEvents_SinkHelper helper = (OutlookBarShortcutsEvents_SinkHelper) this.m_aOutlookBarShortcutsEventsHelpers[index];
                        // Matching uses delegate equality; only the first equal handler is
                        // removed, and a null handler matches nothing.
                        if (((helper.m_BeforeShortcutRemoveDelegate != null) && helper.m_BeforeShortcutRemoveDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarShortcutsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarShortcutsEventsCP.Unadvise(helper.m_dwCookie);
                            // With one helper on entry, the list is now empty, so the connection
                            // point and list are dropped and later rebuilt on demand.
                            if (count <= 1)
                            {
                                this.m_OutlookBarShortcutsEventsCP = null;
                                this.m_aOutlookBarShortcutsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void add_BeforeShortcutAdd(OutlookBarShortcutsEvents_BeforeShortcutAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarShortcutsEventsCP == null)
                {
                    this.InitOutlookBarShortcutsEvents();
                }
                OutlookBarShortcutsEvents_SinkHelper helper = new OutlookBarShortcutsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarShortcutsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeShortcutAddDelegate = value;
                this.m_aOutlookBarShortcutsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void remove_BeforeShortcutAdd(OutlookBarShortcutsEvents_BeforeShortcutAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aOutlookBarShortcutsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarShortcutsEvents_SinkHelper helper = (OutlookBarShortcutsEvents_SinkHelper) this.m_aOutlookBarShortcutsEventsHelpers[index];
                        if (((helper.m_BeforeShortcutAddDelegate != null) && helper.m_BeforeShortcutAddDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarShortcutsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarShortcutsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarShortcutsEventsCP = null;
                                this.m_aOutlookBarShortcutsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void add_ShortcutAdd(OutlookBarShortcutsEvents_ShortcutAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarShortcutsEventsCP == null)
                {
                    this.InitOutlookBarShortcutsEvents();
                }
                OutlookBarShortcutsEvents_SinkHelper helper = new OutlookBarShortcutsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarShortcutsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_ShortcutAddDelegate = value;
                this.m_aOutlookBarShortcutsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public override void remove_ShortcutAdd(OutlookBarShortcutsEvents_ShortcutAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = this.m_aOutlookBarShortcutsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarShortcutsEvents_SinkHelper helper = (OutlookBarShortcutsEvents_SinkHelper) this.m_aOutlookBarShortcutsEventsHelpers[index];
                        if (((helper.m_ShortcutAddDelegate != null) && helper.m_ShortcutAddDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarShortcutsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarShortcutsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarShortcutsEventsCP = null;
                                this.m_aOutlookBarShortcutsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }


        internal OutlookBarShortcuts()
        {
        }

        public virtual void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }
}

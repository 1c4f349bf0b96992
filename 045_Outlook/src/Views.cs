/*
 * Exposes two COM connection-point callbacks, ViewAdd and ViewRemove, as .NET events. The first
 * add finds the connection point and makes the helper list. Each add advises a new
 * _ViewsEvents_SinkHelper carrying only that handler, and each remove unadvises the first helper
 * with an equal delegate. Both events share the point and list under a lock on the instance, and
 * removing the last listed helper resets them to null.
 */
namespace Outlook
{
    using System.Runtime.InteropServices;
    using System.Threading;
    using System;
    using System.Collections;

    [ClassInterface(ClassInterfaceType.None), Guid("0006f027-0000-0000-c000-000000000046")]
    public class Views: __Views, _ViewsEvents_Event
    {
        /// <summary>
        /// Called only when the point is null. Fields are assigned after the cast and lookup
        /// return, so a throw leaves them as they were.
        /// </summary>
        private void Init_ViewsEvents()
        {
            UCOMIConnectionPoint connectionPoint = null;
            UCOMIConnectionPointContainer connectionPointContainer = (UCOMIConnectionPointContainer)this;
            Guid _ViewsEventsGuid = new Guid(new byte[] { 
                0xa5, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 70 });
            connectionPointContainer.FindConnectionPoint(ref _ViewsEventsGuid, out connectionPoint);
            this.m__ViewsEventsCP = connectionPoint;
            this.m_a_ViewsEventsHelpers = new ArrayList();
        }

        public event _ViewsEvents_ViewRemoveEventHandler ViewRemove
        {
            add
            {
                // Locking the instance keeps add and remove of both events from racing on the
                // shared point and list.
                Monitor.Enter(this);
                try
                {
                    if (this.m__ViewsEventsCP == null)
                    {
                        this.Init_ViewsEvents();
                    }
                    _ViewsEvents_SinkHelper helper = new _ViewsEvents_SinkHelper();
                    int cookie = 0;
                    // The sink can receive callbacks from here on, though its delegate field is
                    // set only below; the sink's null check covers that gap.
                    this.m__ViewsEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ViewRemoveDelegate = value;
                    this.m_a_ViewsEventsHelpers.Add(helper);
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
                    int count = this.m_a_ViewsEventsHelpers == null ? 0 : this.m_a_ViewsEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        _ViewsEvents_SinkHelper helper = (_ViewsEvents_SinkHelper)this.m_a_ViewsEventsHelpers[i];
                        if (helper.m_ViewRemoveDelegate != null && helper.m_ViewRemoveDelegate.Equals(value))
                        {
                            this.m_a_ViewsEventsHelpers.RemoveAt(i);
                            this.m__ViewsEventsCP.Unadvise(helper.m_dwCookie);
                            // Example: with helpers [ViewRemove, ViewAdd], removing ViewRemove
                            // sees count 2 and keeps the point; removing ViewAdd then sees count 1
                            // and clears both fields.
                            if (count <= 1)
                            {
                                this.m__ViewsEventsCP = null;
                                this.m_a_ViewsEventsHelpers = null;
                            }
                            // The break is required: after RemoveAt, the stale count would let the
                            // loop index past the shortened list.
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

        public event _ViewsEvents_ViewAddEventHandler ViewAdd
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m__ViewsEventsCP == null)
                    {
                        this.Init_ViewsEvents();
                    }
                    _ViewsEvents_SinkHelper helper = new _ViewsEvents_SinkHelper();
                    int cookie = 0;
                    this.m__ViewsEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ViewAddDelegate = value;
                    this.m_a_ViewsEventsHelpers.Add(helper);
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
                    int count = this.m_a_ViewsEventsHelpers == null ? 0 : this.m_a_ViewsEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        _ViewsEvents_SinkHelper helper = (_ViewsEvents_SinkHelper)this.m_a_ViewsEventsHelpers[i];
                        // Matching looks only at ViewAdd fields, so the same delegate added to
                        // ViewRemove is untouched.
                        if (helper.m_ViewAddDelegate != null && helper.m_ViewAddDelegate.Equals(value))
                        {
                            this.m_a_ViewsEventsHelpers.RemoveAt(i);
                            this.m__ViewsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m__ViewsEventsCP = null;
                                this.m_a_ViewsEventsHelpers = null;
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

        internal Views()
        {
        }

        /// <summary>
        /// Only suppresses finalization; advised sinks are left to the remove accessors.
        /// </summary>
        public virtual void Dispose()
        {
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Advised helpers for both events; null when nothing is subscribed.
        /// </summary>
        private ArrayList m_a_ViewsEventsHelpers;
        private UCOMIConnectionPoint m__ViewsEventsCP;
    }
}

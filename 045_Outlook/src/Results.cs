/*
 * Maps a COM connection point's callbacks to three .NET events: ItemAdd, ItemChange and
 * ItemRemove. Adding a handler looks up the connection point on first use, advises a new
 * ResultsEvents_SinkHelper holding only that handler and lists it. Removing one unadvises the
 * first helper with an equal delegate and, when it was the last helper, forgets the point and the
 * list. The three events share that state under a lock on the instance.
 */
namespace Outlook
{
    using System.Runtime.InteropServices;
    using System.Threading;
    using System;
    using System.Collections;

    [ClassInterface(ClassInterfaceType.None), Guid("00061039-0000-0000-c000-000000000046")]
    public class Results: __Results, ResultsEvents_Event
    {
        /// <summary>
        /// Runs only while m_ResultsEventsCP is null. The cast and lookup come before any field is
        /// set, so a failure leaves the object uninitialized and a later add repeats the attempt.
        /// </summary>
        private void InitResultsEvents()
        {
            UCOMIConnectionPoint connectionPoint = null;
            UCOMIConnectionPointContainer connectionPointContainer = (UCOMIConnectionPointContainer)this;
            // Fixed 16-byte interface ID of the event source, passed by reference as the lookup
            // requires.
            Guid resultsEventsGuid = new Guid(new byte[] { 
                13, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 70 });
            connectionPointContainer.FindConnectionPoint(ref resultsEventsGuid, out connectionPoint);
            this.m_ResultsEventsCP = connectionPoint;
            this.m_aResultsEventsHelpers = new ArrayList();
        }

        public event ResultsEvents_ItemRemoveEventHandler ItemRemove
        {
            add
            {
                // One lock guards the shared point and list for all three events, so a concurrent
                // add and remove cannot interleave on them.
                Monitor.Enter(this);
                try
                {
                    if (this.m_ResultsEventsCP == null)
                    {
                        this.InitResultsEvents();
                    }
                    ResultsEvents_SinkHelper helper = new ResultsEvents_SinkHelper();
                    int cookie = 0;
                    // The sink is advised before it holds a handler; a callback in that gap finds
                    // a null delegate and does nothing.
                    this.m_ResultsEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ItemRemoveDelegate = value;
                    this.m_aResultsEventsHelpers.Add(helper);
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
                    // Covers the case where nothing is subscribed: a null list gives count 0 and
                    // no work.
                    int count = this.m_aResultsEventsHelpers == null ? 0 : this.m_aResultsEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        ResultsEvents_SinkHelper helper = (ResultsEvents_SinkHelper)this.m_aResultsEventsHelpers[i];
                        if (helper.m_ItemRemoveDelegate != null && helper.m_ItemRemoveDelegate.Equals(value))
                        {
                            this.m_aResultsEventsHelpers.RemoveAt(i);
                            this.m_ResultsEventsCP.Unadvise(helper.m_dwCookie);
                            // count was taken before RemoveAt, so 1 here means the list is now
                            // empty; with three helpers listed, removing any one of them keeps the
                            // point.
                            if (count <= 1)
                            {
                                this.m_ResultsEventsCP = null;
                                this.m_aResultsEventsHelpers = null;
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
        /// ItemChange handlers receive the changed item as a plain object passed through from the
        /// sink.
        /// </summary>
        public event ResultsEvents_ItemChangeEventHandler ItemChange
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ResultsEventsCP == null)
                    {
                        this.InitResultsEvents();
                    }
                    ResultsEvents_SinkHelper helper = new ResultsEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ResultsEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ItemChangeDelegate = value;
                    this.m_aResultsEventsHelpers.Add(helper);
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
                    int count = this.m_aResultsEventsHelpers == null ? 0 : this.m_aResultsEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        ResultsEvents_SinkHelper helper = (ResultsEvents_SinkHelper)this.m_aResultsEventsHelpers[i];
                        // Matches by delegate equality on the ItemChange field only; an ItemAdd
                        // helper holding the same delegate is left alone.
                        if (helper.m_ItemChangeDelegate != null && helper.m_ItemChangeDelegate.Equals(value))
                        {
                            this.m_aResultsEventsHelpers.RemoveAt(i);
                            this.m_ResultsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_ResultsEventsCP = null;
                                this.m_aResultsEventsHelpers = null;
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
        /// Each add makes one more sink, so adding the same handler twice needs two removes.
        /// </summary>
        public event ResultsEvents_ItemAddEventHandler ItemAdd
        {
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (this.m_ResultsEventsCP == null)
                    {
                        this.InitResultsEvents();
                    }
                    ResultsEvents_SinkHelper helper = new ResultsEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ResultsEventsCP.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_ItemAddDelegate = value;
                    this.m_aResultsEventsHelpers.Add(helper);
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
                    int count = this.m_aResultsEventsHelpers == null ? 0 : this.m_aResultsEventsHelpers.Count;
                    for(int i = 0; i < count; i++)
                    {
                        ResultsEvents_SinkHelper helper = (ResultsEvents_SinkHelper)this.m_aResultsEventsHelpers[i];
                        if (helper.m_ItemAddDelegate != null && helper.m_ItemAddDelegate.Equals(value))
                        {
                            this.m_aResultsEventsHelpers.RemoveAt(i);
                            // Unadvise uses the cookie stored at add time, ending this sink's
                            // subscription alone.
                            this.m_ResultsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_ResultsEventsCP = null;
                                this.m_aResultsEventsHelpers = null;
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

        internal Results()
        {
        }

        /// <summary>
        /// Only suppresses finalization; sinks remain advised until their handlers are removed.
        /// </summary>
        public virtual void Dispose()
        {
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Helpers for all three events in add order; null before the first add and after the last
        /// removal.
        /// </summary>
        private ArrayList m_aResultsEventsHelpers;
        /// <summary>
        /// Null means not initialized; each add checks it before advising.
        /// </summary>
        private UCOMIConnectionPoint m_ResultsEventsCP;
    }
}

/*
 * Exposes the COM connection-point events of a task-request-update item as ordinary .NET events,
 * in two groups, each with its own lazily found connection point and list of sink helpers.
 * Subscribing with `+=` finds the group's connection point on first use, creates a fresh sink
 * helper holding only that one delegate, and advises it to get a cookie. Unsubscribing with `-=`
 * finds the first helper holding an equal delegate, removes it and unadvises its cookie. When a
 * group's last helper goes, both group fields are reset to null so the next subscription starts
 * over. Every add and remove locks on the instance itself.
 */
using System;
using System.Runtime.InteropServices;
namespace Outlook
{
////////////////////////////////////////////////////////////////////////
// TaskRequestUpdateItem CoClass 
[ClassInterface(ClassInterfaceType.None)]
[Guid("00061051-0000-0000-c000-000000000046")]
public class TaskRequestUpdateItem : 
	__TaskRequestUpdateItem,
	ItemEvents_Event,
	ItemEvents_10_Event
{
    #region Event support members

    /// <summary>
    /// Sink helpers for the first event group, one per `+=`, shared by all events of that group
    /// whatever the event. Null until the first subscription and again after the last helper is
    /// removed.
    /// </summary>
    private System.Collections.ArrayList m_aItemEventsHelpers;
    /// <summary>
    /// Connection point for the first event group. It doubles as the "initialized" flag: every add
    /// accessor calls InitItemEvents when this is null.
    /// </summary>
    private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEventsCP;

    /// <summary>
    /// Looks up the first group's connection point and starts an empty helper list. It is called
    /// only from add accessors, inside their lock, and only while m_ItemEventsCP is null.
    /// </summary>
    private void InitItemEvents()
    {
		UCOMIConnectionPoint icp=null;		
		// The explicit cast compiles against any interface and is checked at runtime. It succeeds
		// only if the object behind this instance supports the connection point container
		// interface, and throws InvalidCastException otherwise.
		UCOMIConnectionPointContainer icpc=(UCOMIConnectionPointContainer)this;
		// Interface identifier passed by ref to FindConnectionPoint. It selects which event
		// interface's connection point is returned; the second group uses a different one.
		Guid GuidItemEvents=new Guid(0x0006303A, 0x0000, 0x0000, (byte)0xC0, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x46);
		// Asks the container for the connection point matching the identifier. The result arrives
		// through the out parameter.
		icpc.FindConnectionPoint(ref GuidItemEvents, out icp);

		// The fields are set only after the lookup has returned, so an exception from
		// FindConnectionPoint leaves m_ItemEventsCP null and the next subscription tries again.
		m_ItemEventsCP=icp;
		// A new list on each initialization, so a reset group never sees helpers left from before.
		m_aItemEventsHelpers = new System.Collections.ArrayList();
    }

    /// <summary>
    /// The pattern below is shared by every event in this region; only the helper field that
    /// receives the delegate differs. Each `+=` makes its own COM advise, so adding the same
    /// handler twice creates two helpers and two cookies.
    /// </summary>
    public virtual event ItemEvents_BeforeAttachmentSaveEventHandler BeforeAttachmentSave
    {
        add 
        {
		    // Locking on this serializes all add and remove accessors of both groups against each
		    // other, since they all lock the same object.
		    lock (this)
		    {
			    // Lazy setup: the connection point is looked up on the first subscription to any
			    // event of this group, or again after a reset.
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				// A new helper per subscription. Only the one delegate field set below is non-null
				// on it, which is what lets remove tell which event a helper belongs to.
				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				// Registers the helper with the connection point. The returned cookie identifies
				// this registration and is the only thing Unadvise needs later.
				m_ItemEventsCP.Advise(helper, out nCookie);
				// The cookie is kept on the helper itself, so removal can unadvise without a
				// separate lookup table.
				helper.m_dwCookie = nCookie;
				helper.m_BeforeAttachmentSaveDelegate = value;
				// The helper is listed only after Advise has returned, so a failing Advise leaves
				// the list unchanged.
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				// A null list, meaning nothing was ever subscribed or the group was reset, gives a
				// count of 0. The loop is then skipped and removing an unknown handler does
				// nothing.
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					// Helpers created for other events have a null field here and are skipped.
					// Equals compares delegates by target and method, so a separately created but
					// equivalent handler still matches.
					if ( null != helper.m_BeforeAttachmentSaveDelegate && helper.m_BeforeAttachmentSaveDelegate.Equals(value))
					{
						// The helper leaves the list first, then its cookie is unadvised on the
						// same connection point it was advised on.
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						// nCount is the size before removal. With 3 helpers and a match at index
						// 1, 1 >= 3 is false and 2 helpers stay. With 1 helper, 1 >= 1 is true,
						// both fields become null, and the next `+=` runs InitItemEvents again.
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						// Only the first match, the lowest index, is removed per `-=`. The break
						// is also required because nCount is now stale and the next index could
						// fall past the shrunk list.
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Same scheme as BeforeAttachmentSave. Here the delegate lives in m_AttachmentReadDelegate,
    /// and removal matches only helpers with that field set.
    /// </summary>
    public virtual event ItemEvents_AttachmentReadEventHandler AttachmentRead
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_AttachmentReadDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_AttachmentReadDelegate && helper.m_AttachmentReadDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_AttachmentAddDelegate. Its helpers share m_aItemEventsHelpers with every other event
    /// of this group, so its removal can reset the whole group if it held the last helper.
    /// </summary>
    public virtual event ItemEvents_AttachmentAddEventHandler AttachmentAdd
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_AttachmentAddDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_AttachmentAddDelegate && helper.m_AttachmentAddDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_BeforeCheckNamesDelegate. Subscribing here while other events of this group already
    /// have helpers reuses the existing connection point and skips InitItemEvents.
    /// </summary>
    public virtual event ItemEvents_BeforeCheckNamesEventHandler BeforeCheckNames
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_BeforeCheckNamesDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_BeforeCheckNamesDelegate && helper.m_BeforeCheckNamesDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_WriteDelegate. Example: with helpers for Write, Send and Write (same handler) at
    /// indexes 0 to 2, one `-=` on Write removes index 0 only; the helper at index 2 stays advised.
    /// </summary>
    public virtual event ItemEvents_WriteEventHandler Write
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_WriteDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_WriteDelegate && helper.m_WriteDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_SendDelegate. Add and remove run under the shared lock, so a concurrent subscription
    /// to another event cannot observe the list between RemoveAt and the reset.
    /// </summary>
    public virtual event ItemEvents_SendEventHandler Send
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_SendDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_SendDelegate && helper.m_SendDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_ReplyAllDelegate. Apart from the delegate type and field, add and remove are
    /// identical to the other events in this group.
    /// </summary>
    public virtual event ItemEvents_ReplyAllEventHandler ReplyAll
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_ReplyAllDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_ReplyAllDelegate && helper.m_ReplyAllDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_ReplyDelegate. Removing a handler that was never added here leaves the list and
    /// connection point untouched, even if other events still hold helpers.
    /// </summary>
    public virtual event ItemEvents_ReplyEventHandler Reply
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_ReplyDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_ReplyDelegate && helper.m_ReplyDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_ReadDelegate. Each subscription holds one cookie on the group connection point until
    /// its matching `-=` is made.
    /// </summary>
    public virtual event ItemEvents_ReadEventHandler Read
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_ReadDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_ReadDelegate && helper.m_ReadDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_PropertyChangeDelegate. Not to be confused with the later
    /// ItemEvents_10_PropertyChange, which advises on the second group's connection point instead.
    /// </summary>
    public virtual event ItemEvents_PropertyChangeEventHandler PropertyChange
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_PropertyChangeDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_PropertyChangeDelegate && helper.m_PropertyChangeDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Declared with new, so its name hides any inherited member called Close. Subscription works
    /// exactly as for the other events in this group, through m_CloseDelegate.
    /// </summary>
    public virtual new event ItemEvents_CloseEventHandler Close
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_CloseDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_CloseDelegate && helper.m_CloseDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_ForwardDelegate. A `-=` for Forward never touches helpers created for other events,
    /// even when their delegates are equal.
    /// </summary>
    public virtual event ItemEvents_ForwardEventHandler Forward
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_ForwardDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_ForwardDelegate && helper.m_ForwardDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_CustomPropertyChangeDelegate. It follows the same lazy-init, advise-per-subscription
    /// and reset-on-last-removal rules as its neighbours.
    /// </summary>
    public virtual event ItemEvents_CustomPropertyChangeEventHandler CustomPropertyChange
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_CustomPropertyChangeDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_CustomPropertyChangeDelegate && helper.m_CustomPropertyChangeDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_CustomActionDelegate. When its removal empties the group, later subscriptions to any
    /// event of this group look up the connection point anew.
    /// </summary>
    public virtual event ItemEvents_CustomActionEventHandler CustomAction
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_CustomActionDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_CustomActionDelegate && helper.m_CustomActionDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_OpenDelegate, the last event of the first group. It shares its helper list and
    /// connection point with the thirteen events above it.
    /// </summary>
    public virtual event ItemEvents_OpenEventHandler Open
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEventsCP)
					InitItemEvents();

				ItemEvents_SinkHelper helper=new ItemEvents_SinkHelper();
				int nCookie=0;
				m_ItemEventsCP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_OpenDelegate = value;
				m_aItemEventsHelpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEventsHelpers) ? 0 : m_aItemEventsHelpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_SinkHelper helper=(ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if ( null != helper.m_OpenDelegate && helper.m_OpenDelegate.Equals(value))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    #endregion

    #region Event support members

    /// <summary>
    /// Helper list for the second event group. It is kept apart from m_aItemEventsHelpers, so
    /// emptying one group never resets the other.
    /// </summary>
    private System.Collections.ArrayList m_aItemEvents_10Helpers;
    /// <summary>
    /// Connection point for the second group. Like its counterpart, it is null until the first
    /// subscription and after the last removal.
    /// </summary>
    private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEvents_10CP;

    /// <summary>
    /// Same steps as InitItemEvents, but for the second event interface. It fills only the _10
    /// fields.
    /// </summary>
    private void InitItemEvents_10()
    {
		UCOMIConnectionPoint icp=null;		
		UCOMIConnectionPointContainer icpc=(UCOMIConnectionPointContainer)this;
		// A different interface identifier from the first group. This makes FindConnectionPoint
		// return a separate connection point with its own cookies.
		Guid GuidItemEvents_10=new Guid(0x0006302B, 0x0000, 0x0000, (byte)0xC0, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x46);
		icpc.FindConnectionPoint(ref GuidItemEvents_10, out icp);

		m_ItemEvents_10CP=icp;
		m_aItemEvents_10Helpers = new System.Collections.ArrayList();
    }

    /// <summary>
    /// BeforeDelete appears only in this group and carries no prefix. The other events here are
    /// named with an ItemEvents_10_ prefix so they can sit beside the same-named first-group events
    /// on one class.
    /// </summary>
    public virtual event ItemEvents_10_BeforeDeleteEventHandler BeforeDelete
    {
        add 
        {
		    lock (this)
		    {
			    // Lazy setup for the second group, independent of whether the first group is
			    // initialized.
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				// The second group uses its own helper type. Each instance has only the one
				// delegate field below set by this class.
				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_BeforeDeleteDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					// Helpers with a null BeforeDelete field, meaning ones created for other
					// events of this group, are skipped.
					if ( null != helper.m_BeforeDeleteDelegate && helper.m_BeforeDeleteDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						// Same reset rule as the first group: when the count before removal was 1,
						// both _10 fields go back to null.
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Second-group counterpart of BeforeAttachmentSave. Subscribing to both events creates one
    /// advise on each connection point, and each needs its own `-=`.
    /// </summary>
    public virtual event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_BeforeAttachmentSave
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_BeforeAttachmentSaveDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_BeforeAttachmentSaveDelegate && helper.m_BeforeAttachmentSaveDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_AttachmentReadDelegate on an ItemEvents_10_SinkHelper. Removal matches by delegate
    /// equality and drops only the first matching helper.
    /// </summary>
    public virtual event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_AttachmentRead
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_AttachmentReadDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_AttachmentReadDelegate && helper.m_AttachmentReadDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_AttachmentAddDelegate. Its helpers are counted in m_aItemEvents_10Helpers together
    /// with all other second-group subscriptions.
    /// </summary>
    public virtual event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_AttachmentAdd
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_AttachmentAddDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_AttachmentAddDelegate && helper.m_AttachmentAddDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_BeforeCheckNamesDelegate. The first `+=` to any second-group event pays for the
    /// connection point lookup, and later ones only advise.
    /// </summary>
    public virtual event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_BeforeCheckNames
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_BeforeCheckNamesDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_BeforeCheckNamesDelegate && helper.m_BeforeCheckNamesDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_WriteDelegate. Removing the last second-group helper here nulls m_ItemEvents_10CP,
    /// while the first group's connection point remains as it was.
    /// </summary>
    public virtual event ItemEvents_10_WriteEventHandler ItemEvents_10_Write
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_WriteDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_WriteDelegate && helper.m_WriteDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_SendDelegate. The cookie stored on the helper is the one returned by the second
    /// group's Advise and is unadvised on that same connection point.
    /// </summary>
    public virtual event ItemEvents_10_SendEventHandler ItemEvents_10_Send
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_SendDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_SendDelegate && helper.m_SendDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_ReplyAllDelegate. Apart from type and field, add and remove repeat the scheme of
    /// BeforeDelete.
    /// </summary>
    public virtual event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_ReplyAll
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_ReplyAllDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_ReplyAllDelegate && helper.m_ReplyAllDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_ReplyDelegate. If the same handler is added twice, two `-=` calls are needed before
    /// both helpers are unadvised.
    /// </summary>
    public virtual event ItemEvents_10_ReplyEventHandler ItemEvents_10_Reply
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_ReplyDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_ReplyDelegate && helper.m_ReplyDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_ReadDelegate. An unknown handler, or a `-=` while the group is reset, falls through
    /// the loop without effect.
    /// </summary>
    public virtual event ItemEvents_10_ReadEventHandler ItemEvents_10_Read
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_ReadDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_ReadDelegate && helper.m_ReadDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_PropertyChangeDelegate on the second group's helper type and connection point.
    /// </summary>
    public virtual event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_PropertyChange
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_PropertyChangeDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_PropertyChangeDelegate && helper.m_PropertyChangeDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_CloseDelegate. Unlike the first group's Close, this event is declared without the new
    /// modifier.
    /// </summary>
    public virtual event ItemEvents_10_CloseEventHandler ItemEvents_10_Close
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_CloseDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_CloseDelegate && helper.m_CloseDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_ForwardDelegate. It shares the lock on this with all other accessors, so adds and
    /// removes across both groups never interleave.
    /// </summary>
    public virtual event ItemEvents_10_ForwardEventHandler ItemEvents_10_Forward
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_ForwardDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_ForwardDelegate && helper.m_ForwardDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_CustomPropertyChangeDelegate, under the same lazy-init and reset rules as the rest of
    /// the second group.
    /// </summary>
    public virtual event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_CustomPropertyChange
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_CustomPropertyChangeDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_CustomPropertyChangeDelegate && helper.m_CustomPropertyChangeDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_CustomActionDelegate. Each subscription stays advised until its own matching `-=` is
    /// made.
    /// </summary>
    public virtual event ItemEvents_10_CustomActionEventHandler ItemEvents_10_CustomAction
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_CustomActionDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_CustomActionDelegate && helper.m_CustomActionDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    /// <summary>
    /// Uses m_OpenDelegate, the last event of the second group.
    /// </summary>
    public virtual event ItemEvents_10_OpenEventHandler ItemEvents_10_Open
    {
        add 
        {
		    lock (this)
		    {
			    if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				ItemEvents_10_SinkHelper helper=new ItemEvents_10_SinkHelper();
				int nCookie=0;
				m_ItemEvents_10CP.Advise(helper, out nCookie);
				helper.m_dwCookie = nCookie;
				helper.m_OpenDelegate = value;
				m_aItemEvents_10Helpers.Add(helper);			
			}
        }
        remove
        {
		    lock (this)
		    {
				int nCount = (null == m_aItemEvents_10Helpers) ? 0 : m_aItemEvents_10Helpers.Count;
				for(int i=0;i<nCount;i++)
				{
					ItemEvents_10_SinkHelper helper=(ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if ( null != helper.m_OpenDelegate && helper.m_OpenDelegate.Equals(value))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
						if (1 >= nCount)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers=null;                            
						}
						break;
					}
				}
            }
        }
    }
    #endregion

	/// <summary>
	/// Internal, so code outside this assembly cannot create instances with new. The event fields
	/// start null and are filled only on the first subscription.
	/// </summary>
	internal TaskRequestUpdateItem()
	{
	}
	/// <summary>
	/// Only suppresses finalization. It does not unadvise helpers or clear either group's fields,
	/// so subscriptions made through the events stay registered until removed with `-=`.
	/// </summary>
	public virtual void Dispose()

    {
        GC.SuppressFinalize(this);
    }
}
}

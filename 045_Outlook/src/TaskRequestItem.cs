/*
 * Wraps a COM object and exposes the events of two COM outgoing interfaces, the ItemEvents group
 * and the ItemEvents_10 group, as ordinary .NET events. Each group has its own connection point,
 * found lazily by GUID through the object's UCOMIConnectionPointContainer, and its own list of
 * sink helpers. Every add creates one sink helper, advises it on the group's connection point, and
 * keeps the returned cookie. Every remove looks for the earliest helper holding that delegate,
 * unadvises it by cookie, and releases the connection point when that helper was the last one. All
 * accessors of both groups share lock(this), and Dispose runs the finalizer directly and then
 * suppresses it.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.InteropServices;
namespace Outlook
{
	/// <summary>
	/// ClassInterfaceType.None stops a class interface being generated, so COM clients see only the
	/// interfaces this class implements; the Guid attribute gives the class its COM class
	/// identifier.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
    [Guid("00061050-0000-0000-C000-000000000046")]
    public class TaskRequestItem : __TaskRequestItem, ItemEvents_Event, ItemEvents_10_Event
	{
		/// <summary>
		/// Holds every live ItemEvents sink helper, one per successful add and in add order; it is
		/// null before the first add and again after the last helper is removed.
		/// </summary>
		private ArrayList m_aItemEventsHelpers;
		/// <summary>
		/// Connection point for the ItemEvents group; a null value here is what tells an add
		/// accessor it must call InitItemEvents first.
		/// </summary>
		private UCOMIConnectionPoint m_ItemEventsCP;
		/// <summary>
		/// Looks up the ItemEvents connection point and starts an empty helper list; add accessors
		/// call it only while holding lock(this) and only when m_ItemEventsCP is null.
		/// </summary>
		private void InitItemEvents()
		{
			UCOMIConnectionPoint cp  = null;
			// The cast succeeds only if this object supports UCOMIConnectionPointContainer; if it
			// does not, an InvalidCastException reaches the add accessor that called this method.
			UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
			// Identifies the outgoing interface whose connection point is wanted; the sinks later
			// passed to Advise on that point are ItemEvents_SinkHelper objects.
			Guid aGuid = new Guid(0x0006303A, 0x0000, 0x0000, 0xC0, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x46);
			// The connection point returned through the out parameter is the one that every later
			// Advise and Unadvise in this group goes through.
			cpc.FindConnectionPoint(ref aGuid, out cp);
			m_ItemEventsCP = cp;
			// A new list on each initialisation means that after a full teardown no earlier helper
			// is carried over into the next round of subscriptions.
			m_aItemEventsHelpers = new ArrayList();
		}
		/// <summary>
		/// Custom accessors replace a field-like event, so each subscribed handler becomes its own
		/// COM connection with its own cookie rather than part of one combined multicast delegate.
		/// </summary>
		public virtual event ItemEvents_BeforeAttachmentSaveEventHandler BeforeAttachmentSave
		{

			add
			{
				// One lock on the instance covers every accessor of both event groups, so adds and
				// removes on the same object run one at a time, and any outside code that locks
				// this object contends with them.
				lock(this)
				{
					// Lazy setup: the connection point is looked up on the first subscription
					// after construction or after the last helper of this group was removed.
					if (m_ItemEventsCP == null)
						InitItemEvents();
					// One helper per handler; a handler added twice yields two helpers and two
					// separate connections.
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					// Advise hands the sink to the COM object and returns a cookie that is the
					// only handle Unadvise accepts later. If Advise throws, the helper is never
					// added to the list, and the lock statement releases the lock as the exception
					// leaves.
					m_ItemEventsCP.Advise(aSink, out nCookie);
					// The cookie is kept on the helper because remove has no other way to find
					// which connection to close.
					aSink.m_dwCookie = nCookie;
					// Only this delegate slot is filled; the helper's other slots stay null, so
					// removes for other events skip it.
					aSink.m_BeforeAttachmentSaveDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					// A null list means nothing in this group is subscribed, so the count is 0,
					// the loop never runs, and removing a handler that was never added does
					// nothing.
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						// Delegate equality compares the target and method, so a new delegate
						// built from the same method on the same object matches. A helper whose
						// slot is null is skipped before Equals is reached.
						if ( aSink.m_BeforeAttachmentSaveDelegate != null &&
							aSink.m_BeforeAttachmentSaveDelegate.Equals(value) )
						{
							// The helper leaves the list before the COM connection is closed.
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							// nCount is the size before RemoveAt. With 1 helper the list is now
							// empty, so both fields are cleared. With 3 helpers, 2 remain and the
							// connection point is kept.
							if (nCount <= 1)
							{
								// Clearing the connection point makes the next add run
								// InitItemEvents again, which performs a fresh FindConnectionPoint
								// and starts a new list.
								m_ItemEventsCP = null;
								m_aItemEventsHelpers = null;
							}
							// Only the earliest matching helper is removed. Stopping here also
							// matters because nCount is now one larger than the list, so
							// continuing the loop could index past its end.
							break;
						}
					}
				}
			}
		}
		/// <summary>
		/// Same add and remove scheme as BeforeAttachmentSave, storing the handler in
		/// m_AttachmentReadDelegate. All ItemEvents events share one helper list and one connection
		/// point, so a remove here releases the connection point only when this helper is the sole
		/// one left in the whole group.
		/// </summary>
		public virtual event ItemEvents_AttachmentReadEventHandler AttachmentRead
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					// Each add opens a separate connection. Three handlers on this event give
					// three helpers and three cookies, and the COM object calls each sink on its
					// own.
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_AttachmentReadDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_AttachmentReadDelegate != null &&
							aSink.m_AttachmentReadDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Uses the m_AttachmentAddDelegate slot of a fresh ItemEvents_SinkHelper; subscribers to
		/// other ItemEvents events share its list.
		/// </summary>
		public virtual event ItemEvents_AttachmentAddEventHandler AttachmentAdd
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_AttachmentAddDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					// Example: if the list holds a BeforeAttachmentSave helper at index 0 and an
					// AttachmentAdd helper at index 1, removing the AttachmentAdd handler matches
					// at i = 1 with nCount = 2, so the connection point stays open for the other
					// helper.
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_AttachmentAddDelegate != null &&
							aSink.m_AttachmentAddDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Stores its handler in m_BeforeCheckNamesDelegate. Because remove scans from index 0, a
		/// handler subscribed twice is unsubscribed earliest-first, one helper per remove call.
		/// </summary>
		public virtual event ItemEvents_BeforeCheckNamesEventHandler BeforeCheckNames
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					// Advise comes before the cookie and delegate are stored, so a failed Advise
					// leaves neither the list nor the helper fields changed.
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_BeforeCheckNamesDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_BeforeCheckNamesDelegate != null &&
							aSink.m_BeforeCheckNamesDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Handler goes into m_WriteDelegate; the list is read or changed only inside lock(this),
		/// which keeps its contents and nCount consistent during a remove.
		/// </summary>
		public virtual event ItemEvents_WriteEventHandler Write
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_WriteDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						// Passing null to remove finds nothing: a filled slot never equals null
						// and an empty slot is skipped, so the list and connections stay as they
						// were.
						if ( aSink.m_WriteDelegate != null &&
							aSink.m_WriteDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Stores the handler in m_SendDelegate; beyond that slot, its accessors match the other
		/// ItemEvents events line for line.
		/// </summary>
		public virtual event ItemEvents_SendEventHandler Send
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					// Set after the cookie, so the stored delegate always belongs to a helper that
					// the COM object has already accepted as a sink.
					aSink.m_SendDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_SendDelegate != null &&
							aSink.m_SendDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Uses the m_ReplyAllDelegate slot; each subscription adds one entry to the shared
		/// ItemEvents list.
		/// </summary>
		public virtual event ItemEvents_ReplyAllEventHandler ReplyAll
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_ReplyAllDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						// Only helpers created by this event's add accessor have this slot filled,
						// so a handler subscribed to Reply but not ReplyAll is never matched here.
						if ( aSink.m_ReplyAllDelegate != null &&
							aSink.m_ReplyAllDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Stores its handler in m_ReplyDelegate; unsubscribing closes only the connection of the
		/// matched helper.
		/// </summary>
		public virtual event ItemEvents_ReplyEventHandler Reply
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_ReplyDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_ReplyDelegate != null &&
							aSink.m_ReplyDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							// The cookie was stored on the helper at add time, so the exact
							// connection opened for this handler is the one closed.
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Handler kept in m_ReadDelegate of its own ItemEvents_SinkHelper; lazy initialisation is
		/// shared with every ItemEvents event.
		/// </summary>
		public virtual event ItemEvents_ReadEventHandler Read
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_ReadDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						// Matching is per slot, so the same delegate subscribed to both Read and
						// Write sits in two helpers, and removing it from Read leaves the Write
						// helper advised.
						if ( aSink.m_ReadDelegate != null &&
							aSink.m_ReadDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Uses m_PropertyChangeDelegate; like every ItemEvents event, its first add after a full
		/// teardown triggers a new connection point lookup.
		/// </summary>
		public virtual event ItemEvents_PropertyChangeEventHandler PropertyChange
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_PropertyChangeDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_PropertyChangeDelegate != null &&
							aSink.m_PropertyChangeDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							// Because the group shares one list, this count includes helpers of
							// every ItemEvents event, not only PropertyChange subscribers.
							if (nCount <= 1)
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
		/// The new modifier hides an inherited member named Close. The event is virtual, so a
		/// derived class can override its accessors. Handlers are stored in m_CloseDelegate.
		/// </summary>
		public virtual new event ItemEvents_CloseEventHandler Close
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_CloseDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_CloseDelegate != null &&
							aSink.m_CloseDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Stores the handler in m_ForwardDelegate and follows the same lazy init, advise and
		/// cookie pattern as the events above.
		/// </summary>
		public virtual event ItemEvents_ForwardEventHandler Forward
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_ForwardDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_ForwardDelegate != null &&
							aSink.m_ForwardDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Uses m_CustomPropertyChangeDelegate of a new ItemEvents_SinkHelper for each
		/// subscription.
		/// </summary>
		public virtual event ItemEvents_CustomPropertyChangeEventHandler CustomPropertyChange
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_CustomPropertyChangeDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_CustomPropertyChangeDelegate != null &&
							aSink.m_CustomPropertyChangeDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							// When this remove empties the group, both fields go null together, so
							// a later add never finds a connection point paired with a missing
							// list.
							if (nCount <= 1)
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
		/// Handler goes into m_CustomActionDelegate; each add opens one connection, and each remove
		/// closes at most one.
		/// </summary>
		public virtual event ItemEvents_CustomActionEventHandler CustomAction
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_CustomActionDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_CustomActionDelegate != null &&
							aSink.m_CustomActionDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Last event of the ItemEvents group; it stores its handler in m_OpenDelegate.
		/// </summary>
		public virtual event ItemEvents_OpenEventHandler Open
		{

			add
			{
				lock(this)
				{
					if (m_ItemEventsCP == null)
						InitItemEvents();
					ItemEvents_SinkHelper aSink = new ItemEvents_SinkHelper();
					int nCookie = 0;
					m_ItemEventsCP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_OpenDelegate = value;
					m_aItemEventsHelpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_SinkHelper aSink = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if ( aSink.m_OpenDelegate != null &&
							aSink.m_OpenDelegate.Equals(value) )
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Helper list for the ItemEvents_10 group, separate from m_aItemEventsHelpers, so
		/// subscriptions in one group never keep the other group's connection point alive.
		/// </summary>
		private ArrayList m_aItemEvents_10Helpers;
		/// <summary>
		/// Connection point of the ItemEvents_10 group; when it is null, the group's add accessors
		/// call InitItemEvents_10.
		/// </summary>
		private UCOMIConnectionPoint m_ItemEvents_10CP;
		/// <summary>
		/// Same steps as InitItemEvents, but for the ItemEvents_10 group and its own GUID,
		/// connection point field and helper list.
		/// </summary>
		private void InitItemEvents_10()
		{
			UCOMIConnectionPoint cp  = null;
			UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
			// Differs from the GUID used by InitItemEvents, so this group's connection point is
			// found, advised and released independently of the first.
			Guid aGuid = new Guid(0x0006302B, 0x0000, 0x0000, 0xC0, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x46);
			cpc.FindConnectionPoint(ref aGuid, out cp);
			m_ItemEvents_10CP = cp;
			m_aItemEvents_10Helpers = new ArrayList();
		}
		/// <summary>
		/// First event of the ItemEvents_10 group. It is stored in m_BeforeDeleteDelegate of an
		/// ItemEvents_10_SinkHelper and uses the m_ItemEvents_10CP connection.
		/// </summary>
		public virtual event ItemEvents_10_BeforeDeleteEventHandler BeforeDelete
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_BeforeDeleteDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_BeforeDeleteDelegate != null &&
							aSink.m_BeforeDeleteDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							// Same last-helper rule as the first group, but counted only over
							// ItemEvents_10 helpers; ItemEvents subscriptions have no effect on
							// it.
							if (nCount <= 1)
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
		/// The ItemEvents_10_ prefix keeps this event apart from BeforeAttachmentSave of the first
		/// group. Subscribing here advises on the second connection point only and does not
		/// subscribe to the other.
		/// </summary>
		public virtual event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_BeforeAttachmentSave
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_BeforeAttachmentSaveDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_BeforeAttachmentSaveDelegate != null &&
							aSink.m_BeforeAttachmentSaveDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of AttachmentRead; the handler is stored in
		/// m_AttachmentReadDelegate of an ItemEvents_10_SinkHelper.
		/// </summary>
		public virtual event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_AttachmentRead
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_AttachmentReadDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_AttachmentReadDelegate != null &&
							aSink.m_AttachmentReadDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of AttachmentAdd; it adds one ItemEvents_10_SinkHelper per
		/// subscription.
		/// </summary>
		public virtual event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_AttachmentAdd
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_AttachmentAddDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_AttachmentAddDelegate != null &&
							aSink.m_AttachmentAddDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of BeforeCheckNames; its remove scans only
		/// m_aItemEvents_10Helpers.
		/// </summary>
		public virtual event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_BeforeCheckNames
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_BeforeCheckNamesDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_BeforeCheckNamesDelegate != null &&
							aSink.m_BeforeCheckNamesDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of Write; a handler subscribed here and to Write is advised on
		/// two different connection points.
		/// </summary>
		public virtual event ItemEvents_10_WriteEventHandler ItemEvents_10_Write
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_WriteDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_WriteDelegate != null &&
							aSink.m_WriteDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of Send; the handler is kept in m_SendDelegate.
		/// </summary>
		public virtual event ItemEvents_10_SendEventHandler ItemEvents_10_Send
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_SendDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_SendDelegate != null &&
							aSink.m_SendDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of ReplyAll, using the m_ReplyAllDelegate slot.
		/// </summary>
		public virtual event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_ReplyAll
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_ReplyAllDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_ReplyAllDelegate != null &&
							aSink.m_ReplyAllDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of Reply, using the m_ReplyDelegate slot.
		/// </summary>
		public virtual event ItemEvents_10_ReplyEventHandler ItemEvents_10_Reply
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_ReplyDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_ReplyDelegate != null &&
							aSink.m_ReplyDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of Read, using the m_ReadDelegate slot.
		/// </summary>
		public virtual event ItemEvents_10_ReadEventHandler ItemEvents_10_Read
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_ReadDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_ReadDelegate != null &&
							aSink.m_ReadDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of PropertyChange, using the m_PropertyChangeDelegate slot.
		/// </summary>
		public virtual event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_PropertyChange
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_PropertyChangeDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_PropertyChangeDelegate != null &&
							aSink.m_PropertyChangeDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of Close. This name does not clash with an inherited member, so
		/// unlike Close it has no new modifier.
		/// </summary>
		public virtual event ItemEvents_10_CloseEventHandler ItemEvents_10_Close
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_CloseDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_CloseDelegate != null &&
							aSink.m_CloseDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of Forward, using the m_ForwardDelegate slot.
		/// </summary>
		public virtual event ItemEvents_10_ForwardEventHandler ItemEvents_10_Forward
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_ForwardDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_ForwardDelegate != null &&
							aSink.m_ForwardDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of CustomPropertyChange, using the
		/// m_CustomPropertyChangeDelegate slot.
		/// </summary>
		public virtual event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_CustomPropertyChange
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_CustomPropertyChangeDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_CustomPropertyChangeDelegate != null &&
							aSink.m_CustomPropertyChangeDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Second-group counterpart of CustomAction, using the m_CustomActionDelegate slot.
		/// </summary>
		public virtual event ItemEvents_10_CustomActionEventHandler ItemEvents_10_CustomAction
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_CustomActionDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_CustomActionDelegate != null &&
							aSink.m_CustomActionDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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
		/// Last event of the second group, the counterpart of Open, storing its handler in
		/// m_OpenDelegate.
		/// </summary>
		public virtual event ItemEvents_10_OpenEventHandler ItemEvents_10_Open
		{

			add
			{
				lock(this)
				{
					if (m_ItemEvents_10CP == null)
						InitItemEvents_10();
					ItemEvents_10_SinkHelper aSink = new ItemEvents_10_SinkHelper();
					int nCookie = 0;
					m_ItemEvents_10CP.Advise(aSink, out nCookie);
					aSink.m_dwCookie = nCookie;
					aSink.m_OpenDelegate = value;
					m_aItemEvents_10Helpers.Add(aSink);
				}
			}
			 remove
			{
				lock(this)
				{
					int nCount = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for(int i = 0; i < nCount; i++)
					{
						ItemEvents_10_SinkHelper aSink = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if ( aSink.m_OpenDelegate != null &&
							aSink.m_OpenDelegate.Equals(value) )
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(aSink.m_dwCookie);
							if (nCount <= 1)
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

		#region Runtime Callable Wrapper Code

		/// <summary>
		/// Internal, so code outside this assembly cannot create instances with new.
		/// </summary>
		internal TaskRequestItem() 
		{
		}

		/// <summary>
		/// Runs the finalizer immediately instead of waiting for the garbage collector, then stops
		/// the collector from running it a second time.
		/// </summary>
		public virtual void Dispose()
		{
			// Object.Finalize is protected, so it is reached through reflection with NonPublic and
			// Instance flags. Invoking a virtual method through MethodInfo dispatches to the most
			// derived Finalize override of this instance.
			typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);

			// Without this call, the garbage collector would later run the finalizer again on an
			// object whose finalizer has already run.
			GC.SuppressFinalize(this);
		}

		#endregion
	}
}

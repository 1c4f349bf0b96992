/*
 * Connects .NET event handlers to the outgoing event interfaces of a COM object through COM
 * connection points. Each add accessor takes the instance lock and looks up the connection point
 * on first use. It then advises a fresh sink helper, stores the returned cookie and the single
 * handler in that helper, and keeps the helper in the list for its interface. Each remove accessor
 * finds the first helper holding an equal delegate for the same event, drops it, unadvises its
 * cookie, and clears the list and the connection point once the last helper is gone. ItemEvents
 * and ItemEvents_10 each have their own connection point and list, but all accessors share one
 * lock on the instance.
 */
using System.Runtime.InteropServices;
namespace Outlook
{
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("00061060-0000-0000-c000-000000000046")]
	public partial class RemoteItem : __RemoteItem, ItemEvents_Event, ItemEvents_10_Event
	{
		/// <summary>
		/// Helpers for the ItemEvents connection, one ItemEvents_SinkHelper per added handler, kept
		/// in the order they were added. InitItemEvents creates this list together with
		/// m_ItemEventsCP, and a remove accessor sets both back to null when it removes the last
		/// helper. While the list is null, remove accessors treat its count as 0.
		/// </summary>
		private System.Collections.ArrayList m_aItemEventsHelpers;

		/// <summary>
		/// Connection point for the ItemEvents source interface, looked up lazily. Add accessors
		/// test this field, not the list, to decide whether InitItemEvents must run first. Every
		/// cookie stored in m_aItemEventsHelpers came from an Advise on this connection point, and
		/// remove accessors unadvise through it.
		/// </summary>
		private UCOMIConnectionPoint m_ItemEventsCP;

		/// <summary>
		/// Same role as m_aItemEventsHelpers, but for ItemEvents_10: it holds
		/// ItemEvents_10_SinkHelper objects, is created by InitItemEvents_10 and is set to null
		/// when its last helper is removed. It is independent of the ItemEvents list, so handlers
		/// on one interface never keep the other interface's list alive.
		/// </summary>
		private System.Collections.ArrayList m_aItemEvents_10Helpers;

		/// <summary>
		/// Connection point for ItemEvents_10. Every ItemEvents_10 add accessor tests it, and it is
		/// used to unadvise the cookies stored in m_aItemEvents_10Helpers.
		/// </summary>
		private UCOMIConnectionPoint m_ItemEvents_10CP;

		/// <summary>
		/// Looks up the ItemEvents connection point and starts an empty helper list. Only add
		/// accessors call it, while they hold the instance lock and only when m_ItemEventsCP is
		/// null.
		/// </summary>
		private void InitItemEvents()
		{
			UCOMIConnectionPoint cp = null;
			// The connection point container is obtained from this same instance, so the events
			// come from the object the handlers are attached to.
			UCOMIConnectionPointContainer ccp = (UCOMIConnectionPointContainer)this;
			System.Guid g = new System.Guid("0006303a-0000-0000-c000-000000000046");
			// Asks the container for the connection point whose interface identifier is in g. If
			// this throws, neither field has been assigned yet, so the exception reaches the add
			// accessor's caller and the next add tries the lookup again.
			ccp.FindConnectionPoint(ref g, out cp);
			m_ItemEventsCP = cp;
			// Assigned right after the connection point, so both fields become non-null in the
			// same call.
			m_aItemEventsHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Attaches a BeforeAttachmentSave handler on the ItemEvents interface. Each call gets its
		/// own sink helper and its own cookie, so there is one COM connection per attached handler
		/// rather than one per event or per interface.
		/// </summary>
		public virtual void add_BeforeAttachmentSave(ItemEvents_BeforeAttachmentSaveEventHandler eventHandler)
		{
			// One monitor on the instance guards both helper lists and both connection point
			// fields for every accessor in the class, so an add and a remove on different events
			// still run one at a time. Exit sits in finally, so an exception from InitItemEvents
			// or Advise does not leave the lock held.
			System.Threading.Monitor.Enter(this);
			try
			{
				// True on first use, and again after the last ItemEvents handler was removed,
				// because the remove accessors set the connection point back to null.
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				// A fresh helper is made even if this handler is already attached. Adding the same
				// handler h twice yields two helpers with two cookies, and
				// remove_BeforeAttachmentSave(h) must then be called twice to unadvise both.
				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				// Advise registers the helper with the connection point and returns the cookie
				// that names this connection. If it throws, the helper never reaches the list, so
				// no remove can find it.
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				// Unadvise identifies a connection only by its cookie, so the remove accessor can
				// release this connection only through the value stored here.
				tempSinkHelper.m_dwCookie = cookie;
				// This accessor sets only the BeforeAttachmentSave field of the helper. Remove
				// accessors for other events test their own field for null, which lets them pass
				// over this helper.
				tempSinkHelper.m_BeforeAttachmentSaveDelegate = eventHandler;
				// The helper is added to the list only after Advise succeeded and the cookie was
				// stored, so every entry carries a cookie from a successful Advise.
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one registration of the handler from BeforeAttachmentSave. It removes at most
		/// one helper: the first in list order whose BeforeAttachmentSave delegate equals the
		/// handler.
		/// </summary>
		public virtual void remove_BeforeAttachmentSave(ItemEvents_BeforeAttachmentSaveEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// A null list means no ItemEvents handler is attached. len then becomes 0, the
				// loop is skipped and the call does nothing; the same happens when the handler was
				// never added.
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				// len is read once before the loop. This stays correct because the loop breaks
				// right after its single RemoveAt, so no index shifts under it.
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					// Helpers added for other ItemEvents events fail the null test and are
					// skipped. Delegate Equals compares target and method, so a newly built
					// delegate for the same method on the same object matches the one that was
					// added.
					if(sinkHelper.m_BeforeAttachmentSaveDelegate != null && sinkHelper.m_BeforeAttachmentSaveDelegate.Equals(eventHandler))
					{
						// The entry leaves the list before Unadvise is called on its cookie.
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						// len counts the helpers of all ItemEvents events, not only this one. With
						// one Write handler and one BeforeAttachmentSave handler attached, len is
						// 2 here and the connection point is kept. Removing the remaining handler
						// later sees len 1 and clears both fields, so the next add runs
						// InitItemEvents again.
						if(len == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						// Stops after the first match, so a handler that was added twice stays
						// attached once.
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
		/// Attaches an AttachmentRead handler in the same steps as add_BeforeAttachmentSave. It
		/// shares m_ItemEventsCP and the helper list with every other ItemEvents event; only the
		/// delegate field set on the new helper differs.
		/// </summary>
		public virtual void add_AttachmentRead(ItemEvents_AttachmentReadEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Whichever ItemEvents add accessor runs first on this instance performs the
				// lookup; later ones reuse the cached connection point.
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				// The handler goes into m_AttachmentReadDelegate, the field that
				// remove_AttachmentRead searches.
				tempSinkHelper.m_AttachmentReadDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes the first helper whose AttachmentRead delegate equals the handler and unadvises
		/// its cookie. Helpers of other events in the shared list fail the null test and stay.
		/// </summary>
		public virtual void remove_AttachmentRead(ItemEvents_AttachmentReadEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(sinkHelper.m_AttachmentReadDelegate != null && sinkHelper.m_AttachmentReadDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						// Clearing happens only when this was the sole helper in the ItemEvents
						// list; handlers still attached for other events keep the connection
						// point.
						if(len == 1)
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
		/// Attaches an AttachmentAdd handler through its own helper and cookie on the shared
		/// ItemEvents connection point.
		/// </summary>
		public virtual void add_AttachmentAdd(ItemEvents_AttachmentAddEventHandler eventHandler)
		{
			// Because every accessor takes this same lock, two threads adding at once cannot both
			// see a null connection point and both run InitItemEvents.
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				// Each Advise adds one more connection on the same connection point; with three
				// ItemEvents handlers attached, the list holds three helpers with three cookies.
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_AttachmentAddDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one AttachmentAdd registration. A handler that was never added, or was already
		/// removed, leaves the list and the connection point unchanged.
		/// </summary>
		public virtual void remove_AttachmentAdd(ItemEvents_AttachmentAddEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					// Only helpers whose AttachmentAdd field is set can match, and the match uses
					// delegate equality rather than reference identity.
					if(sinkHelper.m_AttachmentAddDelegate != null && sinkHelper.m_AttachmentAddDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a BeforeCheckNames handler, following the same lookup, Advise and store steps
		/// as the other ItemEvents add accessors.
		/// </summary>
		public virtual void add_BeforeCheckNames(ItemEvents_BeforeCheckNamesEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				// If Advise throws, the finally block releases the lock and the exception leaves
				// this accessor. The connection point found by InitItemEvents stays cached for the
				// next add.
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_BeforeCheckNamesDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one BeforeCheckNames registration from the ItemEvents list.
		/// </summary>
		public virtual void remove_BeforeCheckNames(ItemEvents_BeforeCheckNamesEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(sinkHelper.m_BeforeCheckNamesDelegate != null && sinkHelper.m_BeforeCheckNamesDelegate.Equals(eventHandler))
					{
						// Removing by index i is valid because i was found in this same list while
						// the lock was held.
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a Write handler on the ItemEvents interface.
		/// </summary>
		public virtual void add_Write(ItemEvents_WriteEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				// This m_WriteDelegate belongs to ItemEvents_SinkHelper; add_ItemEvents_10_Write
				// sets a field of the same name on a different helper type kept in the other list.
				tempSinkHelper.m_WriteDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Write handler from the ItemEvents list. A Write handler attached through
		/// add_ItemEvents_10_Write sits in the ItemEvents_10 list and is not found here.
		/// </summary>
		public virtual void remove_Write(ItemEvents_WriteEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(sinkHelper.m_WriteDelegate != null && sinkHelper.m_WriteDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						// Example: with only this Write helper attached, len was 1, so the list
						// and connection point are both reset to null.
						if(len == 1)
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
		/// Attaches a Send handler on the ItemEvents interface, with one helper and one cookie per
		/// call.
		/// </summary>
		public virtual void add_Send(ItemEvents_SendEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// The test is repeated in every add accessor, so no single accessor has to be
				// called first.
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_SendDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Send registration from the ItemEvents list.
		/// </summary>
		public virtual void remove_Send(ItemEvents_SendEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(sinkHelper.m_SendDelegate != null && sinkHelper.m_SendDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						// Unadvise goes to m_ItemEventsCP, the same connection point that issued
						// this helper's cookie in add_Send.
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a ReplyAll handler on the ItemEvents interface.
		/// </summary>
		public virtual void add_ReplyAll(ItemEvents_ReplyAllEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				// Only the ReplyAll field of the new helper is set, so remove_ReplyAll is the only
				// ItemEvents remove accessor that can match it.
				tempSinkHelper.m_ReplyAllDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches the first ReplyAll registration equal to the handler; remove_Reply does not
		/// touch ReplyAll helpers, because it tests a different field.
		/// </summary>
		public virtual void remove_ReplyAll(ItemEvents_ReplyAllEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(sinkHelper.m_ReplyAllDelegate != null && sinkHelper.m_ReplyAllDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a Reply handler on the ItemEvents interface.
		/// </summary>
		public virtual void add_Reply(ItemEvents_ReplyEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_ReplyDelegate = eventHandler;
				// The list grows by one entry for each successful add and shrinks by one for each
				// matching remove.
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Reply registration from the ItemEvents list.
		/// </summary>
		public virtual void remove_Reply(ItemEvents_ReplyEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(sinkHelper.m_ReplyDelegate != null && sinkHelper.m_ReplyDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						// Example: with Reply and Open handlers attached, removing Reply sees len
						// 2 and leaves the Open connection and the connection point in place.
						if(len == 1)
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
		/// Attaches a Read handler on the ItemEvents interface.
		/// </summary>
		public virtual void add_Read(ItemEvents_ReadEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				// The cookie returned here is stored with the helper below, before the helper is
				// listed.
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_ReadDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Read registration from the ItemEvents list.
		/// </summary>
		public virtual void remove_Read(ItemEvents_ReadEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					// Equals is called on the stored delegate, so the handler argument may be any
					// delegate, and only one equal to the stored Read delegate matches.
					if(sinkHelper.m_ReadDelegate != null && sinkHelper.m_ReadDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a PropertyChange handler on the ItemEvents interface.
		/// </summary>
		public virtual void add_PropertyChange(ItemEvents_PropertyChangeEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				// Stored in m_PropertyChangeDelegate, which is separate from
				// m_CustomPropertyChangeDelegate; the two events use different helpers.
				tempSinkHelper.m_PropertyChangeDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one PropertyChange registration. CustomPropertyChange helpers are skipped
		/// because their PropertyChange field is not set.
		/// </summary>
		public virtual void remove_PropertyChange(ItemEvents_PropertyChangeEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(sinkHelper.m_PropertyChangeDelegate != null && sinkHelper.m_PropertyChangeDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a Close handler on the ItemEvents interface.
		/// </summary>
		public virtual void add_Close(ItemEvents_CloseEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				// Advise runs while the lock is held, so the cookie and the list update cannot
				// interleave with a remove on another thread.
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_CloseDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Close registration from the ItemEvents list.
		/// </summary>
		public virtual void remove_Close(ItemEvents_CloseEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(sinkHelper.m_CloseDelegate != null && sinkHelper.m_CloseDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
						{
							// Only reached when len was 1, so after this the next ItemEvents add
							// must look the connection point up again.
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
		/// Attaches a Forward handler on the ItemEvents interface.
		/// </summary>
		public virtual void add_Forward(ItemEvents_ForwardEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				// Stored in m_ForwardDelegate, which remove_Forward compares against.
				tempSinkHelper.m_ForwardDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Forward registration from the ItemEvents list.
		/// </summary>
		public virtual void remove_Forward(ItemEvents_ForwardEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					// The loop scans from index 0, so among equal Forward handlers the earliest
					// added one is removed first.
					if(sinkHelper.m_ForwardDelegate != null && sinkHelper.m_ForwardDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a CustomPropertyChange handler on the ItemEvents interface.
		/// </summary>
		public virtual void add_CustomPropertyChange(ItemEvents_CustomPropertyChangeEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				// Each call opens a separate connection, even for a handler already present in the
				// list.
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_CustomPropertyChangeDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one CustomPropertyChange registration from the ItemEvents list.
		/// </summary>
		public virtual void remove_CustomPropertyChange(ItemEvents_CustomPropertyChangeEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(sinkHelper.m_CustomPropertyChangeDelegate != null && sinkHelper.m_CustomPropertyChangeDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
						{
							// Both fields are cleared together, so an add that follows sees a null
							// connection point and rebuilds both.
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
		/// Attaches a CustomAction handler on the ItemEvents interface.
		/// </summary>
		public virtual void add_CustomAction(ItemEvents_CustomActionEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				// Stored in m_CustomActionDelegate, the field that remove_CustomAction searches.
				tempSinkHelper.m_CustomActionDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one CustomAction registration from the ItemEvents list.
		/// </summary>
		public virtual void remove_CustomAction(ItemEvents_CustomActionEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					// Helpers for all other ItemEvents events fail this null test, so only
					// CustomAction registrations are candidates.
					if(sinkHelper.m_CustomActionDelegate != null && sinkHelper.m_CustomActionDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches an Open handler on the ItemEvents interface; this is the last of the ItemEvents
		/// accessors, all of which use the same helper list and connection point.
		/// </summary>
		public virtual void add_Open(ItemEvents_OpenEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)
				{
					InitItemEvents();
				}

				ItemEvents_SinkHelper tempSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				// Stored in m_OpenDelegate, which remove_Open compares against.
				tempSinkHelper.m_OpenDelegate = eventHandler;
				m_aItemEventsHelpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Open registration from the ItemEvents list.
		/// </summary>
		public virtual void remove_Open(ItemEvents_OpenEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_SinkHelper sinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(sinkHelper.m_OpenDelegate != null && sinkHelper.m_OpenDelegate.Equals(eventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						// The break also ends the loop after a reset, before the now-null list
						// could be read again.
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
		/// Same as InitItemEvents, but for the ItemEvents_10 interface and its own two fields. Only
		/// the ItemEvents_10 add accessors call it, while they hold the instance lock.
		/// </summary>
		private void InitItemEvents_10()
		{
			UCOMIConnectionPoint cp = null;
			UCOMIConnectionPointContainer ccp = (UCOMIConnectionPointContainer)this;
			// g holds a different interface identifier from the one in InitItemEvents, so the
			// lookup finds a separate connection point on the same object.
			System.Guid g = new System.Guid("0006302b-0000-0000-c000-000000000046");
			ccp.FindConnectionPoint(ref g, out cp);
			m_ItemEvents_10CP = cp;
			// The list is created after the connection point is stored, so the two fields become
			// non-null in the same call.
			m_aItemEvents_10Helpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Attaches a BeforeDelete handler. BeforeDelete has accessors only for ItemEvents_10, so
		/// it always uses the ItemEvents_10 connection point and list.
		/// </summary>
		public virtual void add_BeforeDelete(ItemEvents_10_BeforeDeleteEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Only m_ItemEvents_10CP is tested; an existing ItemEvents connection does not
				// count here.
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_BeforeDeleteDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one BeforeDelete registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_BeforeDelete(ItemEvents_10_BeforeDeleteEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_BeforeDeleteDelegate != null && sinkHelper.m_BeforeDeleteDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						// len counts every ItemEvents_10 helper, so the ItemEvents_10 connection
						// is dropped only when its whole list was this one helper.
						if(len == 1)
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
		/// Attaches a BeforeAttachmentSave handler through ItemEvents_10. The ItemEvents_10_ prefix
		/// keeps this accessor distinct from add_BeforeAttachmentSave, which this class also
		/// implements for ItemEvents.
		/// </summary>
		public virtual void add_ItemEvents_10_BeforeAttachmentSave(ItemEvents_10_BeforeAttachmentSaveEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				// The field name matches the ItemEvents helper's field, but it belongs to
				// ItemEvents_10_SinkHelper, so the two registrations stay apart.
				tempSinkHelper.m_BeforeAttachmentSaveDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one BeforeAttachmentSave registration from the ItemEvents_10 list;
		/// registrations made through add_BeforeAttachmentSave are not searched.
		/// </summary>
		public virtual void remove_ItemEvents_10_BeforeAttachmentSave(ItemEvents_10_BeforeAttachmentSaveEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_BeforeAttachmentSaveDelegate != null && sinkHelper.m_BeforeAttachmentSaveDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches an AttachmentRead handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_AttachmentRead(ItemEvents_10_AttachmentReadEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				// The cookie comes from m_ItemEvents_10CP, so only that connection point can
				// unadvise it.
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_AttachmentReadDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one AttachmentRead registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_AttachmentRead(ItemEvents_10_AttachmentReadEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_AttachmentReadDelegate != null && sinkHelper.m_AttachmentReadDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches an AttachmentAdd handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_AttachmentAdd(ItemEvents_10_AttachmentAddEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_AttachmentAddDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one AttachmentAdd registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_AttachmentAdd(ItemEvents_10_AttachmentAddEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// A null ItemEvents_10 list gives len 0, so the call does nothing even when
				// ItemEvents handlers are attached.
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_AttachmentAddDelegate != null && sinkHelper.m_AttachmentAddDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a BeforeCheckNames handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_BeforeCheckNames(ItemEvents_10_BeforeCheckNamesEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_BeforeCheckNamesDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one BeforeCheckNames registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_BeforeCheckNames(ItemEvents_10_BeforeCheckNamesEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_BeforeCheckNamesDelegate != null && sinkHelper.m_BeforeCheckNamesDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a Write handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Write(ItemEvents_10_WriteEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_WriteDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Write registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Write(ItemEvents_10_WriteEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_WriteDelegate != null && sinkHelper.m_WriteDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a Send handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Send(ItemEvents_10_SendEventHandler eventHandler)
		{
			// The same instance lock as the ItemEvents accessors, so adds on the two interfaces
			// also run one at a time.
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_SendDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Send registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Send(ItemEvents_10_SendEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_SendDelegate != null && sinkHelper.m_SendDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a ReplyAll handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_ReplyAll(ItemEvents_10_ReplyAllEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_ReplyAllDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one ReplyAll registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_ReplyAll(ItemEvents_10_ReplyAllEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_ReplyAllDelegate != null && sinkHelper.m_ReplyAllDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a Reply handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Reply(ItemEvents_10_ReplyEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_ReplyDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Reply registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Reply(ItemEvents_10_ReplyEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_ReplyDelegate != null && sinkHelper.m_ReplyDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a Read handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Read(ItemEvents_10_ReadEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_ReadDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Read registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Read(ItemEvents_10_ReadEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_ReadDelegate != null && sinkHelper.m_ReadDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a PropertyChange handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_PropertyChange(ItemEvents_10_PropertyChangeEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_PropertyChangeDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one PropertyChange registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_PropertyChange(ItemEvents_10_PropertyChangeEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_PropertyChangeDelegate != null && sinkHelper.m_PropertyChangeDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a Close handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Close(ItemEvents_10_CloseEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_CloseDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Close registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Close(ItemEvents_10_CloseEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_CloseDelegate != null && sinkHelper.m_CloseDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a Forward handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Forward(ItemEvents_10_ForwardEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_ForwardDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Forward registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Forward(ItemEvents_10_ForwardEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_ForwardDelegate != null && sinkHelper.m_ForwardDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a CustomPropertyChange handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_CustomPropertyChange(ItemEvents_10_CustomPropertyChangeEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_CustomPropertyChangeDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one CustomPropertyChange registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_CustomPropertyChange(ItemEvents_10_CustomPropertyChangeEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_CustomPropertyChangeDelegate != null && sinkHelper.m_CustomPropertyChangeDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches a CustomAction handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_CustomAction(ItemEvents_10_CustomActionEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_CustomActionDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one CustomAction registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_CustomAction(ItemEvents_10_CustomActionEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_CustomActionDelegate != null && sinkHelper.m_CustomActionDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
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
		/// Attaches an Open handler through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Open(ItemEvents_10_OpenEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)
				{
					InitItemEvents_10();
				}

				ItemEvents_10_SinkHelper tempSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tempSinkHelper, out cookie);

				tempSinkHelper.m_dwCookie = cookie;
				tempSinkHelper.m_OpenDelegate = eventHandler;
				m_aItemEvents_10Helpers.Add(tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Detaches one Open registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Open(ItemEvents_10_OpenEventHandler eventHandler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int len = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < len; i++)
				{
					ItemEvents_10_SinkHelper sinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(sinkHelper.m_OpenDelegate != null && sinkHelper.m_OpenDelegate.Equals(eventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(sinkHelper.m_dwCookie);
						if(len == 1)
						{
							// After this, both ItemEvents_10 fields are null again, so the next
							// ItemEvents_10 add runs InitItemEvents_10.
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
		/// Internal, so code outside this assembly cannot create instances with new.
		/// </summary>
		internal RemoteItem()
		{
		}

		/// <summary>
		/// Runs finalization now instead of waiting for the garbage collector. The helper lists and
		/// connection point fields are not touched here.
		/// </summary>
		public virtual void Dispose()
		{
			// Finalize is looked up on object as a non-public instance method and invoked on this
			// instance through reflection.
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			// Suppresses finalization so that the garbage collector does not finalize this
			// instance again after the explicit call above.
			System.GC.SuppressFinalize(this);
		}
	}
}

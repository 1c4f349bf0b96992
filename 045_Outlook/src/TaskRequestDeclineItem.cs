/*
 * Bridges two COM outgoing event interfaces, ItemEvents and ItemEvents_10, to .NET delegates on
 * this item object. Each add_ accessor finds the group's connection point on first use, creates a
 * sink helper, advises it to get a cookie, stores the handler in the helper's matching delegate
 * field and keeps the helper in the group's list. Each remove_ accessor drops and unadvises the
 * first helper holding an equal handler, and clears the group's state once its last helper is
 * gone. All accessors lock on this instance, so both groups share one monitor.
 */
namespace Outlook
{
	using System;
	using System.Collections;
	using System.Runtime.InteropServices;

	/// <summary>
	/// The Guid attribute gives the class its COM identity, and ClassInterfaceType.None stops an
	/// automatic class interface from being generated, so COM clients reach it only through the
	/// interfaces it lists.
	/// </summary>
	[Guid("00061053-0000-0000-C000-000000000046")]
    [ClassInterface(ClassInterfaceType.None)]
	public class TaskRequestDeclineItem : __TaskRequestDeclineItem, Outlook.ItemEvents_Event, Outlook.ItemEvents_10_Event 
	{
		#region ItemEvents private implementation

		/// <summary>
		/// Holds one ItemEvents_SinkHelper per successful add call, in the order they were added.
		/// It is null until the first add and again after the last helper is removed.
		/// </summary>
		private System.Collections.ArrayList m_aItemEventsHelpers;
		/// <summary>
		/// Connection point for the ItemEvents group. A null value is the signal that the group is
		/// not yet set up, and each add accessor tests it before doing anything else.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEventsCP;

		/// <summary>
		/// Sets up the ItemEvents group state. Callers invoke it only while holding the lock and
		/// only when the connection point field is null. If FindConnectionPoint throws, neither
		/// field is assigned, so the next add tries again.
		/// </summary>
		private void InitItemEvents()
		{
			UCOMIConnectionPoint cp = null;
			// The cast requires this instance to implement UCOMIConnectionPointContainer; if it
			// does not, an InvalidCastException is thrown before any field changes.
			UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer) this;
			// Interface ID of the ItemEvents outgoing interface, which selects which connection
			// point the container returns.
			Guid tmpGuid = new Guid(0x0006303A, 0x0000, 0x0000, 0xc0, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x46);
			// The Guid is passed by ref because the FindConnectionPoint signature requires it; the
			// connection point comes back through the out parameter.
			cpc.FindConnectionPoint(ref tmpGuid, out cp);
			m_ItemEventsCP = cp;
			// A fresh, empty list replaces any old one, so helpers from before a full teardown are
			// never mixed with new ones.
			m_aItemEventsHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Every call creates its own COM connection, even for a handler that is already
		/// subscribed. Adding the same handler twice yields two helpers, two cookies and two
		/// invocations per event, and each needs its own remove call.
		/// </summary>
		public virtual void add_BeforeAttachmentSave(Outlook.ItemEvents_BeforeAttachmentSaveEventHandler handler)
		{
			// The lock makes the null check, the lazy setup and the list update one step, so two
			// threads adding at once cannot both run InitItemEvents and overwrite each other's
			// list.
			lock(this)
			{
				// Lazy setup on the first add, and again after a remove has torn the group down.
				if (null == m_ItemEventsCP)
					InitItemEvents();

				// Each helper carries exactly one delegate; the other delegate fields stay null,
				// which is what lets the remove accessors tell helpers apart by event.
				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				// Advise runs before the helper is recorded. If it throws, the helper never enters
				// the list, so no stale entry is left for remove to find.
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				// The cookie is the only handle Unadvise accepts, so it must be kept on the helper
				// for the matching remove call.
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_BeforeAttachmentSaveDelegate = handler;
				// The list owns the helper from here on; it is the only place remove can find it
				// again.
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes at most one subscription per call, the earliest added helper whose
		/// BeforeAttachmentSave delegate equals the handler. A handler that was never added, or a
		/// group that was never set up, leaves everything unchanged.
		/// </summary>
		public virtual void remove_BeforeAttachmentSave(Outlook.ItemEvents_BeforeAttachmentSaveEventHandler handler)
		{
			lock (this)
			{
				// A null list means no helpers exist, so count is 0 and the loop body never runs.
				// Count is read once before the loop, which is sound only because the loop stops
				// right after the single removal.
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					// The null check skips helpers that serve other events in this group.
					// Delegate.Equals compares target and method, so a new delegate for the same
					// method on the same object still matches.
					if ((tmpSinkHelper.m_BeforeAttachmentSaveDelegate != null) && (tmpSinkHelper.m_BeforeAttachmentSaveDelegate.Equals( handler )))
					{
						// The helper is taken out of the list before Unadvise. If Unadvise throws,
						// the list no longer refers to the connection.
						m_aItemEventsHelpers.RemoveAt(i);
						// Ends the COM connection identified by the cookie saved when the helper
						// was advised.
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						// Count is the size before removal, so 1 means the list is now empty.
						// Example: add Read and Write gives 2 helpers; removing Read sees count 2
						// and keeps the state; removing Write then sees count 1 and clears both
						// fields.
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						// Stops after the first match. This also keeps index i from ever reaching
						// past the shortened list.
						break;
					}
				}
			}
		}

		/// <summary>
		/// Adds an AttachmentRead handler over its own new ItemEvents connection. It shares the
		/// lazy setup and the lock with every other accessor in the group.
		/// </summary>
		public virtual void add_AttachmentRead(Outlook.ItemEvents_AttachmentReadEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_AttachmentReadDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Drops and unadvises only the first helper whose AttachmentRead delegate equals the
		/// handler. Helpers for other events are skipped because their AttachmentRead field is
		/// null.
		/// </summary>
		public virtual void remove_AttachmentRead(Outlook.ItemEvents_AttachmentReadEventHandler handler)
		{
			lock (this)
			{
				// Zero when the group has never been set up or has been cleared, so removing from
				// an empty group is a no-op.
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_AttachmentReadDelegate != null) && (tmpSinkHelper.m_AttachmentReadDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes an AttachmentAdd handler. A failing Advise propagates out of the lock and
		/// leaves the list as it was, though the connection point found by a first-time setup stays
		/// in place.
		/// </summary>
		public virtual void add_AttachmentAdd(Outlook.ItemEvents_AttachmentAddEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_AttachmentAddDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one AttachmentAdd subscription. When two equal handlers were added, the first
		/// call removes the earlier helper and the second call removes the later one.
		/// </summary>
		public virtual void remove_AttachmentAdd(Outlook.ItemEvents_AttachmentAddEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_AttachmentAddDelegate != null) && (tmpSinkHelper.m_AttachmentAddDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						// Clearing both fields together keeps them consistent: the connection
						// point is non-null exactly when the list exists.
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a BeforeCheckNames handler through a new sink helper and cookie.
		/// </summary>
		public virtual void add_BeforeCheckNames(Outlook.ItemEvents_BeforeCheckNamesEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_BeforeCheckNamesDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Cancels the earliest matching BeforeCheckNames subscription and releases its COM
		/// connection.
		/// </summary>
		public virtual void remove_BeforeCheckNames(Outlook.ItemEvents_BeforeCheckNamesEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_BeforeCheckNamesDelegate != null) && (tmpSinkHelper.m_BeforeCheckNamesDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Write handler. After a full teardown, this re-runs InitItemEvents and asks
		/// the container for the connection point again.
		/// </summary>
		public virtual void add_Write(Outlook.ItemEvents_WriteEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_WriteDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one matching Write subscription; the group stays live while any helper remains,
		/// whatever event it serves.
		/// </summary>
		public virtual void remove_Write(Outlook.ItemEvents_WriteEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_WriteDelegate != null) && (tmpSinkHelper.m_WriteDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Send handler with its own connection and cookie.
		/// </summary>
		public virtual void add_Send(Outlook.ItemEvents_SendEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_SendDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Releases the first Send helper whose delegate equals the handler, leaving other Send
		/// helpers attached.
		/// </summary>
		public virtual void remove_Send(Outlook.ItemEvents_SendEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_SendDelegate != null) && (tmpSinkHelper.m_SendDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a ReplyAll handler through a new helper in the ItemEvents list.
		/// </summary>
		public virtual void add_ReplyAll(Outlook.ItemEvents_ReplyAllEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_ReplyAllDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Unsubscribes one ReplyAll handler. Its delegate field is distinct from the one for
		/// Reply, so the two events never match each other's helpers.
		/// </summary>
		public virtual void remove_ReplyAll(Outlook.ItemEvents_ReplyAllEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_ReplyAllDelegate != null) && (tmpSinkHelper.m_ReplyAllDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Reply handler. Reply and ReplyAll helpers share one list but hold separate
		/// delegate fields.
		/// </summary>
		public virtual void add_Reply(Outlook.ItemEvents_ReplyEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_ReplyDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Unsubscribes one Reply handler and unadvises its cookie.
		/// </summary>
		public virtual void remove_Reply(Outlook.ItemEvents_ReplyEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_ReplyDelegate != null) && (tmpSinkHelper.m_ReplyDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Read handler through a new ItemEvents connection.
		/// </summary>
		public virtual void add_Read(Outlook.ItemEvents_ReadEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_ReadDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes the earliest Read helper with an equal handler; nothing happens if none matches.
		/// </summary>
		public virtual void remove_Read(Outlook.ItemEvents_ReadEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_ReadDelegate != null) && (tmpSinkHelper.m_ReadDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a PropertyChange handler with its own cookie.
		/// </summary>
		public virtual void add_PropertyChange(Outlook.ItemEvents_PropertyChangeEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_PropertyChangeDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one PropertyChange subscription. It is kept separate from CustomPropertyChange,
		/// which uses its own delegate field.
		/// </summary>
		public virtual void remove_PropertyChange(Outlook.ItemEvents_PropertyChangeEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_PropertyChangeDelegate != null) && (tmpSinkHelper.m_PropertyChangeDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Close handler through a new sink helper.
		/// </summary>
		public virtual void add_Close(Outlook.ItemEvents_CloseEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_CloseDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one Close subscription; if it was the group's last helper, the connection point
		/// reference is dropped as well.
		/// </summary>
		public virtual void remove_Close(Outlook.ItemEvents_CloseEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_CloseDelegate != null) && (tmpSinkHelper.m_CloseDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Forward handler with its own connection.
		/// </summary>
		public virtual void add_Forward(Outlook.ItemEvents_ForwardEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_ForwardDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Unadvises and drops the first Forward helper whose delegate equals the handler.
		/// </summary>
		public virtual void remove_Forward(Outlook.ItemEvents_ForwardEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_ForwardDelegate != null) && (tmpSinkHelper.m_ForwardDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a CustomPropertyChange handler through a new ItemEvents helper.
		/// </summary>
		public virtual void add_CustomPropertyChange(Outlook.ItemEvents_CustomPropertyChangeEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_CustomPropertyChangeDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one CustomPropertyChange subscription by delegate equality.
		/// </summary>
		public virtual void remove_CustomPropertyChange(Outlook.ItemEvents_CustomPropertyChangeEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_CustomPropertyChangeDelegate != null) && (tmpSinkHelper.m_CustomPropertyChangeDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a CustomAction handler with its own cookie.
		/// </summary>
		public virtual void add_CustomAction(Outlook.ItemEvents_CustomActionEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_CustomActionDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes the earliest matching CustomAction helper and its COM connection.
		/// </summary>
		public virtual void remove_CustomAction(Outlook.ItemEvents_CustomActionEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_CustomActionDelegate != null) && (tmpSinkHelper.m_CustomActionDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes an Open handler, the last event of the ItemEvents group.
		/// </summary>
		public virtual void add_Open(Outlook.ItemEvents_OpenEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEventsCP)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_OpenDelegate = handler;
				m_aItemEventsHelpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one Open subscription. Only the helpers list of the ItemEvents group is
		/// searched; handlers added through ItemEvents_10 accessors are never found here.
		/// </summary>
		public virtual void remove_Open(Outlook.ItemEvents_OpenEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_SinkHelper) m_aItemEventsHelpers[i];
					if ((tmpSinkHelper.m_OpenDelegate != null) && (tmpSinkHelper.m_OpenDelegate.Equals( handler )))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		#endregion

		#region ItemEvents_10 private implementation

		/// <summary>
		/// The ItemEvents_10 group keeps its own list, separate from the ItemEvents list, so adding
		/// or removing here never changes the other group's state.
		/// </summary>
		private System.Collections.ArrayList m_aItemEvents_10Helpers;
		/// <summary>
		/// Connection point for the ItemEvents_10 group; null means not yet set up or fully torn
		/// down.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEvents_10CP;

		/// <summary>
		/// Same setup as InitItemEvents but for the second interface, and called under the same
		/// lock. It writes only the two ItemEvents_10 fields.
		/// </summary>
		private void InitItemEvents_10()
		{
			UCOMIConnectionPoint cp = null;
			// Requires this instance to implement the container interface, as in the first group.
			UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer) this;
			// Interface ID of the ItemEvents_10 outgoing interface; it differs from the ItemEvents
			// ID, so a different connection point comes back.
			Guid tmpGuid = new Guid(0x0006302B, 0x0000, 0x0000, 0xc0, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x46);
			cpc.FindConnectionPoint(ref tmpGuid, out cp);
			m_ItemEvents_10CP = cp;
			m_aItemEvents_10Helpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Subscribes a BeforeDelete handler, an event that only the ItemEvents_10 group offers,
		/// through an ItemEvents_10_SinkHelper.
		/// </summary>
		public virtual void add_BeforeDelete(Outlook.ItemEvents_10_BeforeDeleteEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_BeforeDeleteDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes the earliest BeforeDelete helper whose delegate equals the handler and releases
		/// its cookie.
		/// </summary>
		public virtual void remove_BeforeDelete(Outlook.ItemEvents_10_BeforeDeleteEventHandler handler)
		{
			lock (this)
			{
				// Reads the ItemEvents_10 list; a null list gives count 0 and makes the call a
				// no-op.
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_BeforeDeleteDelegate != null) && (tmpSinkHelper.m_BeforeDeleteDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a BeforeAttachmentSave handler to the second interface. It is independent of
		/// add_BeforeAttachmentSave, so adding through both gives two separate connections.
		/// </summary>
		public virtual void add_ItemEvents_10_BeforeAttachmentSave(Outlook.ItemEvents_10_BeforeAttachmentSaveEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_BeforeAttachmentSaveDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one ItemEvents_10 BeforeAttachmentSave subscription; helpers in the ItemEvents
		/// list are not searched.
		/// </summary>
		public virtual void remove_ItemEvents_10_BeforeAttachmentSave(Outlook.ItemEvents_10_BeforeAttachmentSaveEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_BeforeAttachmentSaveDelegate != null) && (tmpSinkHelper.m_BeforeAttachmentSaveDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes an AttachmentRead handler to the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_AttachmentRead(Outlook.ItemEvents_10_AttachmentReadEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_AttachmentReadDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes the first ItemEvents_10 AttachmentRead helper with an equal handler.
		/// </summary>
		public virtual void remove_ItemEvents_10_AttachmentRead(Outlook.ItemEvents_10_AttachmentReadEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_AttachmentReadDelegate != null) && (tmpSinkHelper.m_AttachmentReadDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes an AttachmentAdd handler through a new ItemEvents_10 helper and cookie.
		/// </summary>
		public virtual void add_ItemEvents_10_AttachmentAdd(Outlook.ItemEvents_10_AttachmentAddEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_AttachmentAddDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one ItemEvents_10 AttachmentAdd subscription.
		/// </summary>
		public virtual void remove_ItemEvents_10_AttachmentAdd(Outlook.ItemEvents_10_AttachmentAddEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_AttachmentAddDelegate != null) && (tmpSinkHelper.m_AttachmentAddDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a BeforeCheckNames handler to the second interface.
		/// </summary>
		public virtual void add_ItemEvents_10_BeforeCheckNames(Outlook.ItemEvents_10_BeforeCheckNamesEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_BeforeCheckNamesDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Unadvises the first matching ItemEvents_10 BeforeCheckNames helper.
		/// </summary>
		public virtual void remove_ItemEvents_10_BeforeCheckNames(Outlook.ItemEvents_10_BeforeCheckNamesEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_BeforeCheckNamesDelegate != null) && (tmpSinkHelper.m_BeforeCheckNamesDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Write handler through the ItemEvents_10 group, setting it up first if
		/// needed.
		/// </summary>
		public virtual void add_ItemEvents_10_Write(Outlook.ItemEvents_10_WriteEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_WriteDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one ItemEvents_10 Write subscription; clearing here leaves the ItemEvents group
		/// untouched.
		/// </summary>
		public virtual void remove_ItemEvents_10_Write(Outlook.ItemEvents_10_WriteEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_WriteDelegate != null) && (tmpSinkHelper.m_WriteDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Send handler to the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Send(Outlook.ItemEvents_10_SendEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_SendDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes the first ItemEvents_10 Send helper holding an equal handler.
		/// </summary>
		public virtual void remove_ItemEvents_10_Send(Outlook.ItemEvents_10_SendEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_SendDelegate != null) && (tmpSinkHelper.m_SendDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a ReplyAll handler through a new ItemEvents_10 helper.
		/// </summary>
		public virtual void add_ItemEvents_10_ReplyAll(Outlook.ItemEvents_10_ReplyAllEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_ReplyAllDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one ItemEvents_10 ReplyAll subscription.
		/// </summary>
		public virtual void remove_ItemEvents_10_ReplyAll(Outlook.ItemEvents_10_ReplyAllEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_ReplyAllDelegate != null) && (tmpSinkHelper.m_ReplyAllDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Reply handler to the second interface.
		/// </summary>
		public virtual void add_ItemEvents_10_Reply(Outlook.ItemEvents_10_ReplyEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_ReplyDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one ItemEvents_10 Reply subscription and its cookie.
		/// </summary>
		public virtual void remove_ItemEvents_10_Reply(Outlook.ItemEvents_10_ReplyEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_ReplyDelegate != null) && (tmpSinkHelper.m_ReplyDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Read handler through the ItemEvents_10 group.
		/// </summary>
		public virtual void add_ItemEvents_10_Read(Outlook.ItemEvents_10_ReadEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_ReadDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes the earliest ItemEvents_10 Read helper with an equal handler.
		/// </summary>
		public virtual void remove_ItemEvents_10_Read(Outlook.ItemEvents_10_ReadEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_ReadDelegate != null) && (tmpSinkHelper.m_ReadDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a PropertyChange handler to the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_PropertyChange(Outlook.ItemEvents_10_PropertyChangeEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_PropertyChangeDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one ItemEvents_10 PropertyChange subscription.
		/// </summary>
		public virtual void remove_ItemEvents_10_PropertyChange(Outlook.ItemEvents_10_PropertyChangeEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_PropertyChangeDelegate != null) && (tmpSinkHelper.m_PropertyChangeDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Close handler through a new ItemEvents_10 helper.
		/// </summary>
		public virtual void add_ItemEvents_10_Close(Outlook.ItemEvents_10_CloseEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_CloseDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes the first ItemEvents_10 Close helper whose delegate equals the handler.
		/// </summary>
		public virtual void remove_ItemEvents_10_Close(Outlook.ItemEvents_10_CloseEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_CloseDelegate != null) && (tmpSinkHelper.m_CloseDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Forward handler to the second interface.
		/// </summary>
		public virtual void add_ItemEvents_10_Forward(Outlook.ItemEvents_10_ForwardEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_ForwardDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one ItemEvents_10 Forward subscription.
		/// </summary>
		public virtual void remove_ItemEvents_10_Forward(Outlook.ItemEvents_10_ForwardEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_ForwardDelegate != null) && (tmpSinkHelper.m_ForwardDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a CustomPropertyChange handler through the ItemEvents_10 group.
		/// </summary>
		public virtual void add_ItemEvents_10_CustomPropertyChange(Outlook.ItemEvents_10_CustomPropertyChangeEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_CustomPropertyChangeDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one ItemEvents_10 CustomPropertyChange subscription.
		/// </summary>
		public virtual void remove_ItemEvents_10_CustomPropertyChange(Outlook.ItemEvents_10_CustomPropertyChangeEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_CustomPropertyChangeDelegate != null) && (tmpSinkHelper.m_CustomPropertyChangeDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a CustomAction handler to the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_CustomAction(Outlook.ItemEvents_10_CustomActionEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_CustomActionDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes the earliest ItemEvents_10 CustomAction helper with an equal handler.
		/// </summary>
		public virtual void remove_ItemEvents_10_CustomAction(Outlook.ItemEvents_10_CustomActionEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_CustomActionDelegate != null) && (tmpSinkHelper.m_CustomActionDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes an Open handler, the last accessor pair of the ItemEvents_10 group.
		/// </summary>
		public virtual void add_ItemEvents_10_Open(Outlook.ItemEvents_10_OpenEventHandler handler)
		{
			lock(this)
			{
				if (null == m_ItemEvents_10CP)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(tmpSinkHelper, out cookie);
				tmpSinkHelper.m_dwCookie = cookie;
				tmpSinkHelper.m_OpenDelegate = handler;
				m_aItemEvents_10Helpers.Add( tmpSinkHelper );
			}
		}

		/// <summary>
		/// Removes one ItemEvents_10 Open subscription; when the list held only this helper, both
		/// ItemEvents_10 fields are reset to null.
		/// </summary>
		public virtual void remove_ItemEvents_10_Open(Outlook.ItemEvents_10_OpenEventHandler handler)
		{
			lock (this)
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for (int i = 0; i < count; i += 1)
				{
					Outlook.ItemEvents_10_SinkHelper tmpSinkHelper = (Outlook.ItemEvents_10_SinkHelper) m_aItemEvents_10Helpers[i];
					if ((tmpSinkHelper.m_OpenDelegate != null) && (tmpSinkHelper.m_OpenDelegate.Equals( handler )))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise( tmpSinkHelper.m_dwCookie );
						if (count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;
					}
				}
			}
		}

		#endregion

		/// <summary>
		/// Internal, so only code in this assembly can create instances. Both event groups start
		/// out null and are set up only on their first add.
		/// </summary>
		internal TaskRequestDeclineItem( ) 
		{
		}

		/// <summary>
		/// Does not unadvise any remaining event helpers or clear the group fields; subscriptions
		/// must be removed through the remove_ accessors beforehand.
		/// </summary>
		public virtual void Dispose()
		{
			// Looks up the non-public instance Finalize method declared on object and invokes it
			// on this instance through reflection.
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			// Tells the runtime not to call this object's finalizer later, since finalization was
			// already run by hand above.
			System.GC.SuppressFinalize(this);
		}

	}
}

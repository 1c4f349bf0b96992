namespace Outlook
{
	using System;
	using System.Threading;

	#pragma warning disable 1591

	/// <summary>
	/// Exposes the item's events through two connection points, one per event source interface.
	/// Each has its own helper list and its own lazy setup, so handlers on one never touch the
	/// state of the other.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("00061031-0000-0000-C000-000000000046")]
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public class ContactItem : __ContactItem, ItemEvents_Event, ItemEvents_10_Event
	{
		#region local variable(s) for event ItemEvents_BeforeAttachmentSaveEventHandler
		/// <summary>
		/// Holds one sink helper per attached handler on the ItemEvents source. It is null until
		/// the first add and set back to null when the last helper is removed, always together with
		/// m_ItemEventsCP.
		/// </summary>
		private System.Collections.ArrayList m_aItemEventsHelpers = null;
		/// <summary>
		/// A null value means the connection point has not been looked up yet. Every add method
		/// checks this field, not the list, before calling InitItemEvents.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEventsCP = null;
		#endregion
		#region method(s) for event ItemEvents_BeforeAttachmentSaveEventHandler
		//
		// Advises the connection point.
		//
		private void InitItemEvents()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tmp_cp = null;
			// The connection point container is reached by casting this wrapper, so the lookup
			// goes through the underlying COM object rather than through any managed state.
			System.Runtime.InteropServices.UCOMIConnectionPointContainer cpContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)this;
			// This is the interface ID of the ItemEvents source interface. It must match the
			// interface that ItemEvents_SinkHelper implements, or Advise gets a sink the source
			// cannot call.
			System.Guid riid = new System.Guid(new byte[]{58,48,6,0,0,0,0,0,192,0,0,0,0,0,0,70});
			cpContainer.FindConnectionPoint(ref riid, out tmp_cp);
			// The connection point and the helper list are assigned in the same call, so code that
			// finds the connection point set can rely on the list being there.
			m_ItemEventsCP = tmp_cp;
			m_aItemEventsHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Attaching a handler opens a separate Advise connection with a helper of its own.
		/// Attaching the same delegate twice gives two connections, so the handler runs twice per
		/// event.
		/// </summary>
		public virtual void add_BeforeAttachmentSave(ItemEvents_BeforeAttachmentSaveEventHandler lpItemEvents_BeforeAttachmentSaveEventHandler)
		{
			// The lock is on this object, so every add and remove on both sources is serialised
			// against the others. Lazy setup cannot run twice, and no list is changed while
			// another thread is searching it.
			Monitor.Enter(this);
			try
			{
				// Setup runs only on the first add, or on the first add after the last handler was
				// removed.
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				// If Advise throws, the helper is never added to the list. Registration state then
				// matches what the source actually holds.
				m_ItemEventsCP.Advise(helper, out cookie);
				// The cookie is the only handle Unadvise accepts, so it is kept on the helper that
				// the remove method later finds.
				helper.m_dwCookie = cookie;
				helper.m_BeforeAttachmentSaveDelegate = lpItemEvents_BeforeAttachmentSaveEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_BeforeAttachmentSave

		/// <summary>
		/// Detaches one registration of the given handler. Several helpers share this list for
		/// different events, and only helpers whose BeforeAttachmentSave slot is set are compared.
		/// A handler that is not found leaves everything unchanged.
		/// </summary>
		public virtual void remove_BeforeAttachmentSave(ItemEvents_BeforeAttachmentSaveEventHandler lpItemEvents_BeforeAttachmentSaveEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				// The count is read before any removal. When it is 1 and a match is found, that
				// match was the last helper on this connection point.
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					// Delegate Equals compares the target object and the method, so a new delegate
					// built over the same method and instance still matches the one that was
					// attached.
					if(helper.m_BeforeAttachmentSaveDelegate != null && helper.m_BeforeAttachmentSaveDelegate.Equals(lpItemEvents_BeforeAttachmentSaveEventHandler))
					{
						// RemoveAt runs before Unadvise, so the helper is out of the list even if
						// Unadvise throws.
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						// With the last helper gone, both fields are reset. The next add then
						// looks up the connection point again instead of using a list that is
						// already empty.
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						// Only the first match is removed, so handlers attached twice need two
						// removes. Leaving the loop also stops it from indexing past the item that
						// RemoveAt shifted.
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_BeforeAttachmentSave
		#endregion

		#region local variable(s) for event ItemEvents_AttachmentReadEventHandler

		#endregion
		#region method(s) for event ItemEvents_AttachmentReadEventHandler

		/// <summary>
		/// Same scheme as add_BeforeAttachmentSave, but the handler goes into the AttachmentRead
		/// slot of a new helper on the ItemEvents connection point.
		/// </summary>
		public virtual void add_AttachmentRead(ItemEvents_AttachmentReadEventHandler lpItemEvents_AttachmentReadEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_AttachmentReadDelegate = lpItemEvents_AttachmentReadEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_AttachmentRead

		/// <summary>
		/// Removes the first helper whose AttachmentRead slot equals the given handler. It resets
		/// the ItemEvents state if that helper was the only one left.
		/// </summary>
		public virtual void remove_AttachmentRead(ItemEvents_AttachmentReadEventHandler lpItemEvents_AttachmentReadEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_AttachmentReadDelegate != null && helper.m_AttachmentReadDelegate.Equals(lpItemEvents_AttachmentReadEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_AttachmentRead
		#endregion

		#region local variable(s) for event ItemEvents_AttachmentAddEventHandler

		#endregion
		#region method(s) for event ItemEvents_AttachmentAddEventHandler

		/// <summary>
		/// Each AttachmentAdd handler gets its own helper and cookie on the shared ItemEvents
		/// connection point.
		/// </summary>
		public virtual void add_AttachmentAdd(ItemEvents_AttachmentAddEventHandler lpItemEvents_AttachmentAddEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_AttachmentAddDelegate = lpItemEvents_AttachmentAddEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_AttachmentAdd

		/// <summary>
		/// Only helpers with an AttachmentAdd delegate are compared. Helpers attached for other
		/// events are skipped by the null check.
		/// </summary>
		public virtual void remove_AttachmentAdd(ItemEvents_AttachmentAddEventHandler lpItemEvents_AttachmentAddEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_AttachmentAddDelegate != null && helper.m_AttachmentAddDelegate.Equals(lpItemEvents_AttachmentAddEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_AttachmentAdd
		#endregion

		#region local variable(s) for event ItemEvents_BeforeCheckNamesEventHandler

		#endregion
		#region method(s) for event ItemEvents_BeforeCheckNamesEventHandler

		/// <summary>
		/// Each BeforeCheckNames handler gets its own helper and cookie on the ItemEvents
		/// connection point.
		/// </summary>
		public virtual void add_BeforeCheckNames(ItemEvents_BeforeCheckNamesEventHandler lpItemEvents_BeforeCheckNamesEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeCheckNamesDelegate = lpItemEvents_BeforeCheckNamesEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_BeforeCheckNames

		/// <summary>
		/// Removes one BeforeCheckNames registration. The other helpers in the shared list stay
		/// advised.
		/// </summary>
		public virtual void remove_BeforeCheckNames(ItemEvents_BeforeCheckNamesEventHandler lpItemEvents_BeforeCheckNamesEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_BeforeCheckNamesDelegate != null && helper.m_BeforeCheckNamesDelegate.Equals(lpItemEvents_BeforeCheckNamesEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_BeforeCheckNames
		#endregion

		#region local variable(s) for event ItemEvents_WriteEventHandler

		#endregion
		#region method(s) for event ItemEvents_WriteEventHandler

		/// <summary>
		/// Each Write handler gets its own helper and cookie on the ItemEvents connection point.
		/// </summary>
		public virtual void add_Write(ItemEvents_WriteEventHandler lpItemEvents_WriteEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_WriteDelegate = lpItemEvents_WriteEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_Write

		/// <summary>
		/// Removes one Write registration, and resets the ItemEvents state when it was the last
		/// helper of any event type.
		/// </summary>
		public virtual void remove_Write(ItemEvents_WriteEventHandler lpItemEvents_WriteEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_WriteDelegate != null && helper.m_WriteDelegate.Equals(lpItemEvents_WriteEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_Write
		#endregion

		#region local variable(s) for event ItemEvents_SendEventHandler

		#endregion
		#region method(s) for event ItemEvents_SendEventHandler

		/// <summary>
		/// Each Send handler gets its own helper and cookie on the ItemEvents connection point.
		/// </summary>
		public virtual void add_Send(ItemEvents_SendEventHandler lpItemEvents_SendEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_SendDelegate = lpItemEvents_SendEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_Send

		/// <summary>
		/// Removes one Send registration. A handler attached twice needs two calls.
		/// </summary>
		public virtual void remove_Send(ItemEvents_SendEventHandler lpItemEvents_SendEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_SendDelegate != null && helper.m_SendDelegate.Equals(lpItemEvents_SendEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_Send
		#endregion

		#region local variable(s) for event ItemEvents_ReplyAllEventHandler

		#endregion
		#region method(s) for event ItemEvents_ReplyAllEventHandler

		/// <summary>
		/// Each ReplyAll handler gets its own helper and cookie on the ItemEvents connection point.
		/// </summary>
		public virtual void add_ReplyAll(ItemEvents_ReplyAllEventHandler lpItemEvents_ReplyAllEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ReplyAllDelegate = lpItemEvents_ReplyAllEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ReplyAll

		/// <summary>
		/// Removes one ReplyAll registration, matched by delegate equality.
		/// </summary>
		public virtual void remove_ReplyAll(ItemEvents_ReplyAllEventHandler lpItemEvents_ReplyAllEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_ReplyAllDelegate != null && helper.m_ReplyAllDelegate.Equals(lpItemEvents_ReplyAllEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ReplyAll
		#endregion

		#region local variable(s) for event ItemEvents_ReplyEventHandler

		#endregion
		#region method(s) for event ItemEvents_ReplyEventHandler

		/// <summary>
		/// Each Reply handler gets its own helper and cookie on the ItemEvents connection point.
		/// </summary>
		public virtual void add_Reply(ItemEvents_ReplyEventHandler lpItemEvents_ReplyEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ReplyDelegate = lpItemEvents_ReplyEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_Reply

		/// <summary>
		/// Removes one Reply registration. Helpers whose Reply slot is empty are never matched.
		/// </summary>
		public virtual void remove_Reply(ItemEvents_ReplyEventHandler lpItemEvents_ReplyEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_ReplyDelegate != null && helper.m_ReplyDelegate.Equals(lpItemEvents_ReplyEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_Reply
		#endregion

		#region local variable(s) for event ItemEvents_ReadEventHandler

		#endregion
		#region method(s) for event ItemEvents_ReadEventHandler

		/// <summary>
		/// Each Read handler gets its own helper and cookie on the ItemEvents connection point.
		/// </summary>
		public virtual void add_Read(ItemEvents_ReadEventHandler lpItemEvents_ReadEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ReadDelegate = lpItemEvents_ReadEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_Read

		/// <summary>
		/// Removes one Read registration, and resets the ItemEvents state when the list held only
		/// that helper.
		/// </summary>
		public virtual void remove_Read(ItemEvents_ReadEventHandler lpItemEvents_ReadEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_ReadDelegate != null && helper.m_ReadDelegate.Equals(lpItemEvents_ReadEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_Read
		#endregion

		#region local variable(s) for event ItemEvents_PropertyChangeEventHandler

		#endregion
		#region method(s) for event ItemEvents_PropertyChangeEventHandler

		/// <summary>
		/// Each PropertyChange handler gets its own helper and cookie on the ItemEvents connection
		/// point.
		/// </summary>
		public virtual void add_PropertyChange(ItemEvents_PropertyChangeEventHandler lpItemEvents_PropertyChangeEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_PropertyChangeDelegate = lpItemEvents_PropertyChangeEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_PropertyChange

		/// <summary>
		/// Removes one PropertyChange registration, matched by delegate equality.
		/// </summary>
		public virtual void remove_PropertyChange(ItemEvents_PropertyChangeEventHandler lpItemEvents_PropertyChangeEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_PropertyChangeDelegate != null && helper.m_PropertyChangeDelegate.Equals(lpItemEvents_PropertyChangeEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_PropertyChange
		#endregion

		#region local variable(s) for event ItemEvents_CloseEventHandler

		#endregion
		#region method(s) for event ItemEvents_CloseEventHandler

		/// <summary>
		/// Each Close handler gets its own helper and cookie on the ItemEvents connection point.
		/// </summary>
		public virtual void add_Close(ItemEvents_CloseEventHandler lpItemEvents_CloseEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CloseDelegate = lpItemEvents_CloseEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_Close

		/// <summary>
		/// Removes one Close registration. The other event types keep their connections.
		/// </summary>
		public virtual void remove_Close(ItemEvents_CloseEventHandler lpItemEvents_CloseEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_CloseDelegate != null && helper.m_CloseDelegate.Equals(lpItemEvents_CloseEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_Close
		#endregion

		#region local variable(s) for event ItemEvents_ForwardEventHandler

		#endregion
		#region method(s) for event ItemEvents_ForwardEventHandler

		/// <summary>
		/// Each Forward handler gets its own helper and cookie on the ItemEvents connection point.
		/// </summary>
		public virtual void add_Forward(ItemEvents_ForwardEventHandler lpItemEvents_ForwardEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ForwardDelegate = lpItemEvents_ForwardEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_Forward

		/// <summary>
		/// Removes one Forward registration, matched by delegate equality.
		/// </summary>
		public virtual void remove_Forward(ItemEvents_ForwardEventHandler lpItemEvents_ForwardEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_ForwardDelegate != null && helper.m_ForwardDelegate.Equals(lpItemEvents_ForwardEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_Forward
		#endregion

		#region local variable(s) for event ItemEvents_CustomPropertyChangeEventHandler

		#endregion
		#region method(s) for event ItemEvents_CustomPropertyChangeEventHandler

		/// <summary>
		/// Each CustomPropertyChange handler gets its own helper and cookie on the ItemEvents
		/// connection point.
		/// </summary>
		public virtual void add_CustomPropertyChange(ItemEvents_CustomPropertyChangeEventHandler lpItemEvents_CustomPropertyChangeEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CustomPropertyChangeDelegate = lpItemEvents_CustomPropertyChangeEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_CustomPropertyChange

		/// <summary>
		/// Removes one CustomPropertyChange registration, and resets the ItemEvents state if it was
		/// the last helper.
		/// </summary>
		public virtual void remove_CustomPropertyChange(ItemEvents_CustomPropertyChangeEventHandler lpItemEvents_CustomPropertyChangeEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_CustomPropertyChangeDelegate != null && helper.m_CustomPropertyChangeDelegate.Equals(lpItemEvents_CustomPropertyChangeEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_CustomPropertyChange
		#endregion

		#region local variable(s) for event ItemEvents_CustomActionEventHandler

		#endregion
		#region method(s) for event ItemEvents_CustomActionEventHandler

		/// <summary>
		/// Each CustomAction handler gets its own helper and cookie on the ItemEvents connection
		/// point.
		/// </summary>
		public virtual void add_CustomAction(ItemEvents_CustomActionEventHandler lpItemEvents_CustomActionEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CustomActionDelegate = lpItemEvents_CustomActionEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_CustomAction

		/// <summary>
		/// Removes one CustomAction registration, matched by delegate equality.
		/// </summary>
		public virtual void remove_CustomAction(ItemEvents_CustomActionEventHandler lpItemEvents_CustomActionEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_CustomActionDelegate != null && helper.m_CustomActionDelegate.Equals(lpItemEvents_CustomActionEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_CustomAction
		#endregion

		#region local variable(s) for event ItemEvents_OpenEventHandler

		#endregion
		#region method(s) for event ItemEvents_OpenEventHandler

		/// <summary>
		/// Each Open handler gets its own helper and cookie on the ItemEvents connection point.
		/// </summary>
		public virtual void add_Open(ItemEvents_OpenEventHandler lpItemEvents_OpenEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEventsCP == null)  InitItemEvents();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_OpenDelegate = lpItemEvents_OpenEventHandler;
				m_aItemEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_Open

		/// <summary>
		/// Removes one Open registration. A handler attached twice needs two calls.
		/// </summary>
		public virtual void remove_Open(ItemEvents_OpenEventHandler lpItemEvents_OpenEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if(helper.m_OpenDelegate != null && helper.m_OpenDelegate.Equals(lpItemEvents_OpenEventHandler))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_Open
		#endregion

		#region local variable(s) for event ItemEvents_10_BeforeDeleteEventHandler
		/// <summary>
		/// This is state for the ItemEvents_10 source. It follows the same rules as the ItemEvents
		/// pair: both fields are null together before the first add and after the last remove.
		/// </summary>
		private System.Collections.ArrayList m_aItemEvents_10Helpers = null;
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEvents_10CP = null;
		#endregion
		#region method(s) for event ItemEvents_10_BeforeDeleteEventHandler
		//
		// Advises the connection point.
		//
		private void InitItemEvents_10()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tmp_cp = null;
			System.Runtime.InteropServices.UCOMIConnectionPointContainer cpContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)this;
			// This is the interface ID of the ItemEvents_10 source interface. It must match what
			// ItemEvents_10_SinkHelper implements.
			System.Guid riid = new System.Guid(new byte[]{43,48,6,0,0,0,0,0,192,0,0,0,0,0,0,70});
			cpContainer.FindConnectionPoint(ref riid, out tmp_cp);
			// The connection point and its list are set together here, so ItemEvents_10 add
			// methods can use the list once the connection point is not null.
			m_ItemEvents_10CP = tmp_cp;
			m_aItemEvents_10Helpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// BeforeDelete exists only on the ItemEvents_10 source. The handler gets its own helper
		/// and cookie there.
		/// </summary>
		public virtual void add_BeforeDelete(ItemEvents_10_BeforeDeleteEventHandler lpItemEvents_10_BeforeDeleteEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeDeleteDelegate = lpItemEvents_10_BeforeDeleteEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_BeforeDelete

		/// <summary>
		/// Removes one BeforeDelete registration, and resets the ItemEvents_10 state if it was the
		/// last helper.
		/// </summary>
		public virtual void remove_BeforeDelete(ItemEvents_10_BeforeDeleteEventHandler lpItemEvents_10_BeforeDeleteEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_BeforeDeleteDelegate != null && helper.m_BeforeDeleteDelegate.Equals(lpItemEvents_10_BeforeDeleteEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_BeforeDelete
		#endregion

		#region local variable(s) for event ItemEvents_10_BeforeAttachmentSaveEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_BeforeAttachmentSaveEventHandler

		/// <summary>
		/// The ItemEvents_10_ prefix keeps this apart from the ItemEvents event of the same name.
		/// Handlers attached here are advised on the second connection point only.
		/// </summary>
		public virtual void add_ItemEvents_10_BeforeAttachmentSave(ItemEvents_10_BeforeAttachmentSaveEventHandler lpItemEvents_10_BeforeAttachmentSaveEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeAttachmentSaveDelegate = lpItemEvents_10_BeforeAttachmentSaveEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_BeforeAttachmentSave

		/// <summary>
		/// Removes a BeforeAttachmentSave handler from the ItemEvents_10 list only. Handlers
		/// attached through add_BeforeAttachmentSave are not searched.
		/// </summary>
		public virtual void remove_ItemEvents_10_BeforeAttachmentSave(ItemEvents_10_BeforeAttachmentSaveEventHandler lpItemEvents_10_BeforeAttachmentSaveEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_BeforeAttachmentSaveDelegate != null && helper.m_BeforeAttachmentSaveDelegate.Equals(lpItemEvents_10_BeforeAttachmentSaveEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_BeforeAttachmentSave
		#endregion

		#region local variable(s) for event ItemEvents_10_AttachmentReadEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_AttachmentReadEventHandler

		/// <summary>
		/// Attaches AttachmentRead through the ItemEvents_10 connection point, separate from
		/// add_AttachmentRead.
		/// </summary>
		public virtual void add_ItemEvents_10_AttachmentRead(ItemEvents_10_AttachmentReadEventHandler lpItemEvents_10_AttachmentReadEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_AttachmentReadDelegate = lpItemEvents_10_AttachmentReadEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_AttachmentRead

		/// <summary>
		/// Removes one AttachmentRead registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_AttachmentRead(ItemEvents_10_AttachmentReadEventHandler lpItemEvents_10_AttachmentReadEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_AttachmentReadDelegate != null && helper.m_AttachmentReadDelegate.Equals(lpItemEvents_10_AttachmentReadEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_AttachmentRead
		#endregion

		#region local variable(s) for event ItemEvents_10_AttachmentAddEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_AttachmentAddEventHandler

		/// <summary>
		/// Attaches AttachmentAdd through the ItemEvents_10 connection point, with its own helper
		/// and cookie.
		/// </summary>
		public virtual void add_ItemEvents_10_AttachmentAdd(ItemEvents_10_AttachmentAddEventHandler lpItemEvents_10_AttachmentAddEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_AttachmentAddDelegate = lpItemEvents_10_AttachmentAddEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_AttachmentAdd

		/// <summary>
		/// Removes one AttachmentAdd registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_AttachmentAdd(ItemEvents_10_AttachmentAddEventHandler lpItemEvents_10_AttachmentAddEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_AttachmentAddDelegate != null && helper.m_AttachmentAddDelegate.Equals(lpItemEvents_10_AttachmentAddEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_AttachmentAdd
		#endregion

		#region local variable(s) for event ItemEvents_10_BeforeCheckNamesEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_BeforeCheckNamesEventHandler

		/// <summary>
		/// Attaches BeforeCheckNames through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_BeforeCheckNames(ItemEvents_10_BeforeCheckNamesEventHandler lpItemEvents_10_BeforeCheckNamesEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeCheckNamesDelegate = lpItemEvents_10_BeforeCheckNamesEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_BeforeCheckNames

		/// <summary>
		/// Removes one BeforeCheckNames registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_BeforeCheckNames(ItemEvents_10_BeforeCheckNamesEventHandler lpItemEvents_10_BeforeCheckNamesEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_BeforeCheckNamesDelegate != null && helper.m_BeforeCheckNamesDelegate.Equals(lpItemEvents_10_BeforeCheckNamesEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_BeforeCheckNames
		#endregion

		#region local variable(s) for event ItemEvents_10_WriteEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_WriteEventHandler

		/// <summary>
		/// Attaches Write through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Write(ItemEvents_10_WriteEventHandler lpItemEvents_10_WriteEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_WriteDelegate = lpItemEvents_10_WriteEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_Write

		/// <summary>
		/// Removes one Write registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Write(ItemEvents_10_WriteEventHandler lpItemEvents_10_WriteEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_WriteDelegate != null && helper.m_WriteDelegate.Equals(lpItemEvents_10_WriteEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_Write
		#endregion

		#region local variable(s) for event ItemEvents_10_SendEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_SendEventHandler

		/// <summary>
		/// Attaches Send through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Send(ItemEvents_10_SendEventHandler lpItemEvents_10_SendEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_SendDelegate = lpItemEvents_10_SendEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_Send

		/// <summary>
		/// Removes one Send registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Send(ItemEvents_10_SendEventHandler lpItemEvents_10_SendEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_SendDelegate != null && helper.m_SendDelegate.Equals(lpItemEvents_10_SendEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_Send
		#endregion

		#region local variable(s) for event ItemEvents_10_ReplyAllEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_ReplyAllEventHandler

		/// <summary>
		/// Attaches ReplyAll through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_ReplyAll(ItemEvents_10_ReplyAllEventHandler lpItemEvents_10_ReplyAllEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ReplyAllDelegate = lpItemEvents_10_ReplyAllEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_ReplyAll

		/// <summary>
		/// Removes one ReplyAll registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_ReplyAll(ItemEvents_10_ReplyAllEventHandler lpItemEvents_10_ReplyAllEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_ReplyAllDelegate != null && helper.m_ReplyAllDelegate.Equals(lpItemEvents_10_ReplyAllEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_ReplyAll
		#endregion

		#region local variable(s) for event ItemEvents_10_ReplyEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_ReplyEventHandler

		/// <summary>
		/// Attaches Reply through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Reply(ItemEvents_10_ReplyEventHandler lpItemEvents_10_ReplyEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ReplyDelegate = lpItemEvents_10_ReplyEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_Reply

		/// <summary>
		/// Removes one Reply registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Reply(ItemEvents_10_ReplyEventHandler lpItemEvents_10_ReplyEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_ReplyDelegate != null && helper.m_ReplyDelegate.Equals(lpItemEvents_10_ReplyEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_Reply
		#endregion

		#region local variable(s) for event ItemEvents_10_ReadEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_ReadEventHandler

		/// <summary>
		/// Attaches Read through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Read(ItemEvents_10_ReadEventHandler lpItemEvents_10_ReadEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ReadDelegate = lpItemEvents_10_ReadEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_Read

		/// <summary>
		/// Removes one Read registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Read(ItemEvents_10_ReadEventHandler lpItemEvents_10_ReadEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_ReadDelegate != null && helper.m_ReadDelegate.Equals(lpItemEvents_10_ReadEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_Read
		#endregion

		#region local variable(s) for event ItemEvents_10_PropertyChangeEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_PropertyChangeEventHandler

		/// <summary>
		/// Attaches PropertyChange through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_PropertyChange(ItemEvents_10_PropertyChangeEventHandler lpItemEvents_10_PropertyChangeEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_PropertyChangeDelegate = lpItemEvents_10_PropertyChangeEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_PropertyChange

		/// <summary>
		/// Removes one PropertyChange registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_PropertyChange(ItemEvents_10_PropertyChangeEventHandler lpItemEvents_10_PropertyChangeEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_PropertyChangeDelegate != null && helper.m_PropertyChangeDelegate.Equals(lpItemEvents_10_PropertyChangeEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_PropertyChange
		#endregion

		#region local variable(s) for event ItemEvents_10_CloseEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_CloseEventHandler

		/// <summary>
		/// Attaches Close through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Close(ItemEvents_10_CloseEventHandler lpItemEvents_10_CloseEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CloseDelegate = lpItemEvents_10_CloseEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_Close

		/// <summary>
		/// Removes one Close registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Close(ItemEvents_10_CloseEventHandler lpItemEvents_10_CloseEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_CloseDelegate != null && helper.m_CloseDelegate.Equals(lpItemEvents_10_CloseEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_Close
		#endregion

		#region local variable(s) for event ItemEvents_10_ForwardEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_ForwardEventHandler

		/// <summary>
		/// Attaches Forward through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Forward(ItemEvents_10_ForwardEventHandler lpItemEvents_10_ForwardEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ForwardDelegate = lpItemEvents_10_ForwardEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_Forward

		/// <summary>
		/// Removes one Forward registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Forward(ItemEvents_10_ForwardEventHandler lpItemEvents_10_ForwardEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_ForwardDelegate != null && helper.m_ForwardDelegate.Equals(lpItemEvents_10_ForwardEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_Forward
		#endregion

		#region local variable(s) for event ItemEvents_10_CustomPropertyChangeEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_CustomPropertyChangeEventHandler

		/// <summary>
		/// Attaches CustomPropertyChange through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_CustomPropertyChange(ItemEvents_10_CustomPropertyChangeEventHandler lpItemEvents_10_CustomPropertyChangeEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CustomPropertyChangeDelegate = lpItemEvents_10_CustomPropertyChangeEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_CustomPropertyChange

		/// <summary>
		/// Removes one CustomPropertyChange registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_CustomPropertyChange(ItemEvents_10_CustomPropertyChangeEventHandler lpItemEvents_10_CustomPropertyChangeEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_CustomPropertyChangeDelegate != null && helper.m_CustomPropertyChangeDelegate.Equals(lpItemEvents_10_CustomPropertyChangeEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_CustomPropertyChange
		#endregion

		#region local variable(s) for event ItemEvents_10_CustomActionEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_CustomActionEventHandler

		/// <summary>
		/// Attaches CustomAction through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_CustomAction(ItemEvents_10_CustomActionEventHandler lpItemEvents_10_CustomActionEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CustomActionDelegate = lpItemEvents_10_CustomActionEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_CustomAction

		/// <summary>
		/// Removes one CustomAction registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_CustomAction(ItemEvents_10_CustomActionEventHandler lpItemEvents_10_CustomActionEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_CustomActionDelegate != null && helper.m_CustomActionDelegate.Equals(lpItemEvents_10_CustomActionEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_CustomAction
		#endregion

		#region local variable(s) for event ItemEvents_10_OpenEventHandler

		#endregion
		#region method(s) for event ItemEvents_10_OpenEventHandler

		/// <summary>
		/// Attaches Open through the ItemEvents_10 connection point.
		/// </summary>
		public virtual void add_ItemEvents_10_Open(ItemEvents_10_OpenEventHandler lpItemEvents_10_OpenEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				if(m_ItemEvents_10CP == null)  InitItemEvents_10();
				//
				// Map new delegate to helper object that will invoke the delegate.
				//
				ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_OpenDelegate = lpItemEvents_10_OpenEventHandler;
				m_aItemEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//add_ItemEvents_10_Open

		/// <summary>
		/// Removes one Open registration from the ItemEvents_10 list.
		/// </summary>
		public virtual void remove_ItemEvents_10_Open(ItemEvents_10_OpenEventHandler lpItemEvents_10_OpenEventHandler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				//
				// Find this delegate in the array list.
				//
				for(int i = 0; i < count; i++)
				 {
					ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if(helper.m_OpenDelegate != null && helper.m_OpenDelegate.Equals(lpItemEvents_10_OpenEventHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);//Remove delegate
						if(count == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}
						break;//we assume only one delegate registered at a time (user has to register a second time to get two events on single event)
					}
				}//for
			}
			finally
			{
				Monitor.Exit(this);
			}
		}//remove_ItemEvents_10_Open
		#endregion

		// default constructor
		internal ContactItem() : base()
		{
		}
		#region IDisposable Members

		/// <summary>
		/// This only suppresses finalization. It does not unadvise any helper or clear either list,
		/// so attached handlers stay connected until each is removed.
		/// </summary>
		public virtual void Dispose()
		{
			System.GC.SuppressFinalize(this);
		}

		#endregion
	};
	#pragma warning restore 1591
}

/*
 * Exposes a meeting item's COM connection-point events as .NET event accessors, split into two
 * groups that each own a connection point field and a list of sink helpers. Each add accessor
 * looks up the group's connection point through InitItemEvents or InitItemEvents_10 when it is
 * null, creates one new sink helper, advises it to get a cookie, stores the cookie and the handler
 * in the helper, and appends it to the group's list. Each remove accessor searches that list for
 * the first helper whose matching delegate field equals the handler and unadvises its cookie. When
 * the list held only that helper, it clears both fields so the next add repeats the lookup. All
 * accessors lock on the instance, and Dispose runs the finalizer through reflection and then stops
 * the garbage collector from running it again.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;

namespace Outlook
{
	/// <summary>
	/// Wrapper class for the COM meeting item coclass '{00061036-0000-0000-C000-000000000046}'.
	///</summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.GuidAttribute("00061036-0000-0000-C000-000000000046")]
	public class MeetingItem : Outlook.__MeetingItem, ItemEvents_Event, ItemEvents_10_Event 
	{
		/// <summary>
		/// Sink helpers of the first event group, one per registered handler across all of that
		/// group's events; null until the first add and set back to null when the last helper is
		/// removed.
		/// </summary>
		private System.Collections.ArrayList m_aItemEventsHelpers = null;
		/// <summary>
		/// Registers one handler by giving it its own sink helper and its own COM connection, so
		/// adding the same handler twice makes two helpers with two cookies, and it must then be
		/// removed twice. Only the BeforeAttachmentSave delegate field of the new helper is set
		/// here.
		/// </summary>
		public virtual void add_BeforeAttachmentSave(ItemEvents_BeforeAttachmentSaveEventHandler theHandler)
		{
			// Every accessor in this class takes this same lock, so an add and a remove on
			// different threads cannot see the connection point set while the list is null, or the
			// reverse.
			lock(this)
			{
				// The connection point doubles as the initialized flag: null means no handler was
				// ever added or the last one was removed, and InitItemEvents then sets both it and
				// a fresh helper list.
				if(m_ItemEventsCP == null)
					InitItemEvents();
				// A new helper per handler keeps each handler's connection separate, so removing
				// one handler unadvises only its own cookie.
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				// Advise hands the helper to the COM object as the event sink and returns a cookie
				// that names this one connection. If Advise throws, the helper never reaches the
				// list, while a connection point and list just made by InitItemEvents stay in
				// place.
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				// The cookie is kept on the helper because it is the only way the remove accessor
				// can later name this exact connection to Unadvise.
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_BeforeAttachmentSaveDelegate = theHandler;
				// The helper joins the list only after Advise has returned, so every helper in the
				// list holds a cookie from Advise.
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Unregisters one handler by finding the first helper in the group's list whose
		/// BeforeAttachmentSave delegate equals it. Helpers for every event of this group share
		/// that list, so the search skips the ones whose field for this event is null. A handler
		/// that was never added, or a call before any add, leaves everything unchanged.
		/// </summary>
		public virtual void remove_BeforeAttachmentSave(ItemEvents_BeforeAttachmentSaveEventHandler theHandler)
		{
			lock(this)
			{
				// Count is read once before the loop; a null list, which means nothing is
				// registered, gives zero and the loop never runs.
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					// The cast holds because the add accessors of this group only ever put
					// ItemEvents_SinkHelper objects into this list.
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					// Delegate equality compares type, target and method, so a new delegate built
					// from the same instance method matches one added earlier. The null test skips
					// helpers created for other events.
					if(theSinkHelper.m_BeforeAttachmentSaveDelegate != null && 
						theSinkHelper.m_BeforeAttachmentSaveDelegate.Equals(theHandler))
					{
						// The helper leaves the list before its cookie is unadvised; if Unadvise
						// throws, the list no longer holds the helper and the reset below does not
						// run.
						m_aItemEventsHelpers.RemoveAt(index);
						// The connection point is still set here, because the list was not empty
						// when the search began.
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						// limit is the count from before RemoveAt, so 1 means the list is now
						// empty. Example: with helpers for Send and Open in the list, removing the
						// Send handler sees limit 2 and keeps the connection point; removing the
						// Open handler next sees limit 1 and clears both fields.
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						// Stops after one match, so a handler added twice needs two removes; it
						// also keeps the loop from indexing with the stale limit after RemoveAt
						// has shortened the list.
						break;
					}
				}
			}
		}
		/// <summary>
		/// Same registration steps, filling the AttachmentRead delegate field; this helper still
		/// gets its own cookie from the shared connection point.
		/// </summary>
		public virtual void add_AttachmentRead(ItemEvents_AttachmentReadEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_AttachmentReadDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Compares only the AttachmentRead field, so a helper registered for a different event is
		/// never removed here, even if it wraps the same method.
		/// </summary>
		public virtual void remove_AttachmentRead(ItemEvents_AttachmentReadEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_AttachmentReadDelegate != null && 
						theSinkHelper.m_AttachmentReadDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Adds a helper carrying only the AttachmentAdd delegate; the list can hold several
		/// helpers for this event, one per add.
		/// </summary>
		public virtual void add_AttachmentAdd(ItemEvents_AttachmentAddEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_AttachmentAddDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removing an AttachmentAdd handler shifts later helpers down by one index in the group's
		/// shared list; their cookies are untouched.
		/// </summary>
		public virtual void remove_AttachmentAdd(ItemEvents_AttachmentAddEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_AttachmentAddDelegate != null && 
						theSinkHelper.m_AttachmentAddDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Registers a BeforeCheckNames handler on the same connection point as the other events in
		/// this group, first creating that connection point if no handler of the group is
		/// registered.
		/// </summary>
		public virtual void add_BeforeCheckNames(ItemEvents_BeforeCheckNamesEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_BeforeCheckNamesDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Finds the BeforeCheckNames helper by delegate equality; when the list also holds helpers
		/// for other events, removing this one leaves the connection point in place.
		/// </summary>
		public virtual void remove_BeforeCheckNames(ItemEvents_BeforeCheckNamesEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_BeforeCheckNamesDelegate != null && 
						theSinkHelper.m_BeforeCheckNamesDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Write handlers follow the same initialize, Advise, cookie and list steps; the order
		/// matters because the cookie exists only after Advise returns.
		/// </summary>
		public virtual void add_Write(ItemEvents_WriteEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_WriteDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removes the first Write helper whose delegate equals the handler and releases its COM
		/// connection with the stored cookie.
		/// </summary>
		public virtual void remove_Write(ItemEvents_WriteEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_WriteDelegate != null && 
						theSinkHelper.m_WriteDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Each call opens a separate COM connection, so n Send handlers give n cookies on one
		/// connection point.
		/// </summary>
		public virtual void add_Send(ItemEvents_SendEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_SendDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Example: a Send handler added twice sits at indexes 0 and 2 of a three-helper list; one
		/// call matches index 0 with limit 3, so the connection point stays and the second copy
		/// remains at index 1.
		/// </summary>
		public virtual void remove_Send(ItemEvents_SendEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_SendDelegate != null && 
						theSinkHelper.m_SendDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Stores the ReplyAll handler on a fresh helper; nothing else in this class sees that
		/// helper until it is appended to the list, which is the last step.
		/// </summary>
		public virtual void add_ReplyAll(ItemEvents_ReplyAllEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_ReplyAllDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removing a ReplyAll handler never touches Reply helpers, since the match reads only the
		/// ReplyAll field.
		/// </summary>
		public virtual void remove_ReplyAll(ItemEvents_ReplyAllEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_ReplyAllDelegate != null && 
						theSinkHelper.m_ReplyAllDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Reply registration on the first group's connection point.
		/// </summary>
		public virtual void add_Reply(ItemEvents_ReplyEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_ReplyDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Looks up the Reply helper; the loop bound fixed before the loop is safe only because the
		/// loop breaks right after its one RemoveAt.
		/// </summary>
		public virtual void remove_Reply(ItemEvents_ReplyEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_ReplyDelegate != null && 
						theSinkHelper.m_ReplyDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Read registration; if the lookup in InitItemEvents throws, no helper is created and both
		/// fields stay null.
		/// </summary>
		public virtual void add_Read(ItemEvents_ReadEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_ReadDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removes one Read helper; if it was the group's only helper, the next add of any event in
		/// this group repeats the connection point lookup.
		/// </summary>
		public virtual void remove_Read(ItemEvents_ReadEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_ReadDelegate != null && 
						theSinkHelper.m_ReadDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// The handler type decides which add accessor runs, and this one fills only the
		/// PropertyChange field.
		/// </summary>
		public virtual void add_PropertyChange(ItemEvents_PropertyChangeEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_PropertyChangeDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// A null list or a handler with no matching PropertyChange helper makes this call do
		/// nothing.
		/// </summary>
		public virtual void remove_PropertyChange(ItemEvents_PropertyChangeEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_PropertyChangeDelegate != null && 
						theSinkHelper.m_PropertyChangeDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Close registration: creates the helper, advises it, records cookie and handler, then
		/// appends it.
		/// </summary>
		public virtual void add_Close(ItemEvents_CloseEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_CloseDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removing a Close handler releases only its own connection; helpers added for other
		/// events keep their cookies.
		/// </summary>
		public virtual void remove_Close(ItemEvents_CloseEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_CloseDelegate != null && 
						theSinkHelper.m_CloseDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Forward registration, one helper and one connection per call.
		/// </summary>
		public virtual void add_Forward(ItemEvents_ForwardEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_ForwardDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Finds the first Forward helper whose delegate equals the handler; later duplicates stay
		/// registered.
		/// </summary>
		public virtual void remove_Forward(ItemEvents_ForwardEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_ForwardDelegate != null && 
						theSinkHelper.m_ForwardDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// CustomPropertyChange registration on the first group's shared connection point.
		/// </summary>
		public virtual void add_CustomPropertyChange(ItemEvents_CustomPropertyChangeEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_CustomPropertyChangeDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Matches on the CustomPropertyChange field; helpers whose field is null belong to other
		/// events and are skipped.
		/// </summary>
		public virtual void remove_CustomPropertyChange(ItemEvents_CustomPropertyChangeEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_CustomPropertyChangeDelegate != null && 
						theSinkHelper.m_CustomPropertyChangeDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// CustomAction registration follows the same steps and the same lock as every other add
		/// accessor.
		/// </summary>
		public virtual void add_CustomAction(ItemEvents_CustomActionEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_CustomActionDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removes a CustomAction handler; when this empties the list, both the list and the
		/// connection point go back to null.
		/// </summary>
		public virtual void remove_CustomAction(ItemEvents_CustomActionEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_CustomActionDelegate != null && 
						theSinkHelper.m_CustomActionDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Open registration in the first group.
		/// </summary>
		public virtual void add_Open(ItemEvents_OpenEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEventsCP == null)
					InitItemEvents();
				ItemEvents_SinkHelper theSinkHelper = new ItemEvents_SinkHelper();
				int cookie;
				m_ItemEventsCP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_OpenDelegate = theHandler;
				m_aItemEventsHelpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removing an Open handler follows the same search, Unadvise and reset as the other remove
		/// accessors of this group.
		/// </summary>
		public virtual void remove_Open(ItemEvents_OpenEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_SinkHelper theSinkHelper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[index];
					if(theSinkHelper.m_OpenDelegate != null && 
						theSinkHelper.m_OpenDelegate.Equals(theHandler))
					{
						m_aItemEventsHelpers.RemoveAt(index);
						m_ItemEventsCP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Looks up the first group's connection point and creates the empty helper list the add
		/// accessors append to. Callers hold the instance lock and call it only while the
		/// connection point is null; the list is null whenever the connection point is, so no
		/// helpers are dropped by replacing it.
		/// </summary>
		private void InitItemEvents()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint cp = null;
			// The cast asks the object for its connection point container interface; a failed cast
			// throws InvalidCastException and leaves both fields unset.
			UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
			// Identifier of this group's event interface, built from a fixed 16-byte array; the
			// Guid constructor requires exactly 16 bytes.
			Guid iid = new Guid(new System.Byte[]{58,48,6,0,0,0,0,0,192,0,0,0,0,0,0,70});
			// FindConnectionPoint returns the container's connection point for that identifier; a
			// failure arrives here as an exception before either field is assigned.
			cpc.FindConnectionPoint(ref iid, out cp);
			m_ItemEventsCP = cp;
			
			// The list is created right after the connection point is stored, so the calling add
			// accessor can Advise and append as soon as this returns.
			m_aItemEventsHelpers = new ArrayList();
		}
		/// <summary>
		/// Connection point of the first group; null until the first add and again after the last
		/// remove, and the field the add accessors test to decide whether to initialize.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEventsCP = null;
		/// <summary>
		/// Helper list of the second group, kept apart from the first group's list so each group's
		/// count decides only its own reset.
		/// </summary>
		private System.Collections.ArrayList m_aItemEvents_10Helpers = null;
		/// <summary>
		/// Registers a BeforeDelete handler on the second group's connection point, which
		/// InitItemEvents_10 looks up separately from the first group's.
		/// </summary>
		public virtual void add_BeforeDelete(ItemEvents_10_BeforeDeleteEventHandler theHandler)
		{
			// Takes the same instance lock as the first group, so adds and removes in both groups
			// never overlap.
			lock(this)
			{
				// Only the second group's connection point is tested; the first group's state
				// plays no part here.
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				// The second group uses its own helper type, with its own delegate fields and
				// cookie field.
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				// The cookie comes from the second connection point, which is why removes in this
				// group unadvise through m_ItemEvents_10CP.
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_BeforeDeleteDelegate = theHandler;
				// The helper joins the second group's list after its cookie and delegate are set.
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removes the first helper in the second group's list whose BeforeDelete delegate equals
		/// the handler.
		/// </summary>
		public virtual void remove_BeforeDelete(ItemEvents_10_BeforeDeleteEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					// Every entry here is an ItemEvents_10_SinkHelper, added by the second group's
					// add accessors.
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_BeforeDeleteDelegate != null && 
						theSinkHelper.m_BeforeDeleteDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						// A count of 1 before removal means the second group now has no handlers;
						// clearing both of its fields sends the next add through InitItemEvents_10
						// again.
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// This BeforeAttachmentSave accessor uses the second group, so a handler added here must
		/// be removed with remove_ItemEvents_10_BeforeAttachmentSave, not
		/// remove_BeforeAttachmentSave, which searches the other list.
		/// </summary>
		public virtual void add_ItemEvents_10_BeforeAttachmentSave(ItemEvents_10_BeforeAttachmentSaveEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_BeforeAttachmentSaveDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Searches only the second group's list, by the BeforeAttachmentSave field of the second
		/// helper type.
		/// </summary>
		public virtual void remove_ItemEvents_10_BeforeAttachmentSave(ItemEvents_10_BeforeAttachmentSaveEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_BeforeAttachmentSaveDelegate != null && 
						theSinkHelper.m_BeforeAttachmentSaveDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// AttachmentRead registration on the second connection point, with a helper separate from
		/// any added through add_AttachmentRead.
		/// </summary>
		public virtual void add_ItemEvents_10_AttachmentRead(ItemEvents_10_AttachmentReadEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_AttachmentReadDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Cannot reach a helper added through add_AttachmentRead, because that one lives in the
		/// first group's list.
		/// </summary>
		public virtual void remove_ItemEvents_10_AttachmentRead(ItemEvents_10_AttachmentReadEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_AttachmentReadDelegate != null && 
						theSinkHelper.m_AttachmentReadDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// AttachmentAdd registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_AttachmentAdd(ItemEvents_10_AttachmentAddEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_AttachmentAddDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Matches on the second helper's AttachmentAdd field and unadvises through the second
		/// connection point.
		/// </summary>
		public virtual void remove_ItemEvents_10_AttachmentAdd(ItemEvents_10_AttachmentAddEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_AttachmentAddDelegate != null && 
						theSinkHelper.m_AttachmentAddDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// BeforeCheckNames registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_BeforeCheckNames(ItemEvents_10_BeforeCheckNamesEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_BeforeCheckNamesDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Example: with one BeforeCheckNames helper and nothing else in the second group, limit is
		/// 1, so after this removal both second-group fields are null.
		/// </summary>
		public virtual void remove_ItemEvents_10_BeforeCheckNames(ItemEvents_10_BeforeCheckNamesEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_BeforeCheckNamesDelegate != null && 
						theSinkHelper.m_BeforeCheckNamesDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Write registration in the second group, one cookie per call.
		/// </summary>
		public virtual void add_ItemEvents_10_Write(ItemEvents_10_WriteEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_WriteDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removes one Write helper of the second group; duplicates need one call each.
		/// </summary>
		public virtual void remove_ItemEvents_10_Write(ItemEvents_10_WriteEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_WriteDelegate != null && 
						theSinkHelper.m_WriteDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Send registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_Send(ItemEvents_10_SendEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_SendDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Only the Send field is compared; helpers for other second-group events fail the null
		/// test and are skipped.
		/// </summary>
		public virtual void remove_ItemEvents_10_Send(ItemEvents_10_SendEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_SendDelegate != null && 
						theSinkHelper.m_SendDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// ReplyAll registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_ReplyAll(ItemEvents_10_ReplyAllEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_ReplyAllDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removes the first matching ReplyAll helper and stops, so the shortened list is never
		/// indexed with the old count.
		/// </summary>
		public virtual void remove_ItemEvents_10_ReplyAll(ItemEvents_10_ReplyAllEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_ReplyAllDelegate != null && 
						theSinkHelper.m_ReplyAllDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Reply registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_Reply(ItemEvents_10_ReplyEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_ReplyDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Unadvises the Reply helper's stored cookie on the second connection point.
		/// </summary>
		public virtual void remove_ItemEvents_10_Reply(ItemEvents_10_ReplyEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_ReplyDelegate != null && 
						theSinkHelper.m_ReplyDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Read registration in the second group; if InitItemEvents_10 throws, nothing is
		/// registered and the second group stays uninitialized.
		/// </summary>
		public virtual void add_ItemEvents_10_Read(ItemEvents_10_ReadEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_ReadDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removing a Read handler that was never added here leaves the second group unchanged.
		/// </summary>
		public virtual void remove_ItemEvents_10_Read(ItemEvents_10_ReadEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_ReadDelegate != null && 
						theSinkHelper.m_ReadDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// PropertyChange registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_PropertyChange(ItemEvents_10_PropertyChangeEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_PropertyChangeDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Matches on the PropertyChange field of the second helper type.
		/// </summary>
		public virtual void remove_ItemEvents_10_PropertyChange(ItemEvents_10_PropertyChangeEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_PropertyChangeDelegate != null && 
						theSinkHelper.m_PropertyChangeDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Close registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_Close(ItemEvents_10_CloseEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_CloseDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removes one Close helper; the second connection point is kept while other second-group
		/// helpers remain.
		/// </summary>
		public virtual void remove_ItemEvents_10_Close(ItemEvents_10_CloseEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_CloseDelegate != null && 
						theSinkHelper.m_CloseDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Forward registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_Forward(ItemEvents_10_ForwardEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_ForwardDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// First-match removal of a Forward handler from the second group.
		/// </summary>
		public virtual void remove_ItemEvents_10_Forward(ItemEvents_10_ForwardEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_ForwardDelegate != null && 
						theSinkHelper.m_ForwardDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// CustomPropertyChange registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_CustomPropertyChange(ItemEvents_10_CustomPropertyChangeEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_CustomPropertyChangeDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removes a CustomPropertyChange handler from the second group's list.
		/// </summary>
		public virtual void remove_ItemEvents_10_CustomPropertyChange(ItemEvents_10_CustomPropertyChangeEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_CustomPropertyChangeDelegate != null && 
						theSinkHelper.m_CustomPropertyChangeDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// CustomAction registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_CustomAction(ItemEvents_10_CustomActionEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_CustomActionDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removes a CustomAction handler; emptying the list resets only the second group.
		/// </summary>
		public virtual void remove_ItemEvents_10_CustomAction(ItemEvents_10_CustomActionEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_CustomActionDelegate != null && 
						theSinkHelper.m_CustomActionDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Open registration in the second group.
		/// </summary>
		public virtual void add_ItemEvents_10_Open(ItemEvents_10_OpenEventHandler theHandler)
		{
			lock(this)
			{
				if(m_ItemEvents_10CP == null)
					InitItemEvents_10();
				ItemEvents_10_SinkHelper theSinkHelper = new ItemEvents_10_SinkHelper();
				int cookie;
				m_ItemEvents_10CP.Advise(theSinkHelper, out cookie);
				theSinkHelper.m_dwCookie = cookie;
				theSinkHelper.m_OpenDelegate = theHandler;
				m_aItemEvents_10Helpers.Add(theSinkHelper);
			}
		}
		/// <summary>
		/// Removes an Open handler from the second group, with the same reset rule as the others.
		/// </summary>
		public virtual void remove_ItemEvents_10_Open(ItemEvents_10_OpenEventHandler theHandler)
		{
			lock(this)
			{
				int limit = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				for(int index = 0; index < limit; index++)
				{
					ItemEvents_10_SinkHelper theSinkHelper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[index];
					if(theSinkHelper.m_OpenDelegate != null && 
						theSinkHelper.m_OpenDelegate.Equals(theHandler))
					{
						m_aItemEvents_10Helpers.RemoveAt(index);
						m_ItemEvents_10CP.Unadvise(theSinkHelper.m_dwCookie);
						if(limit == 1)
						{
							// We just removed the last event handler.
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;	// Cause a new array to be created if we add another
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Same lookup as InitItemEvents but for the second event interface, storing into the
		/// second group's fields; it is called only under the lock while m_ItemEvents_10CP is null.
		/// </summary>
		private void InitItemEvents_10()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint cp = null;
			UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
			// Identifier of the second group's event interface, a different fixed 16-byte array
			// from the one InitItemEvents uses.
			Guid iid = new Guid(new System.Byte[]{43,48,6,0,0,0,0,0,192,0,0,0,0,0,0,70});
			cpc.FindConnectionPoint(ref iid, out cp);
			m_ItemEvents_10CP = cp;
			
			m_aItemEvents_10Helpers = new ArrayList();
		}
		/// <summary>
		/// Connection point of the second group; it and m_aItemEvents_10Helpers are either both
		/// null or both set.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEvents_10CP = null;
		/// <summary>
		/// Internal, so only code in this assembly creates instances; both groups start with null
		/// fields and connect on their first add.
		/// </summary>
		internal MeetingItem() : base()
		{
		}
		/// <summary>
		/// Runs the finalizer chain at once by invoking object.Finalize through reflection, which
		/// dispatches the virtual call to the most derived override on this instance.
		/// </summary>
		public virtual void Dispose()
		{
			// Instance and NonPublic flags are needed because Finalize is a protected instance
			// method; Invoke with null passes no arguments.
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			// Tells the garbage collector not to run the finalizer again, since it has just run.
			GC.SuppressFinalize(this);
		}
	}
}

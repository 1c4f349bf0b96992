/*
 * Exposes the task item's COM events as .NET events by subscribing one sink helper per handler to
 * a COM connection point. The events fall into two groups, ItemEvents and ItemEvents_10. Each
 * group has its own connection point and helper list; both are looked up on the group's first add
 * and dropped when its last handler is removed. Every add gets a cookie from Advise and keeps it
 * on the helper. Every remove finds the helper by delegate equality and hands that cookie to
 * Unadvise. All adds and removes in both groups lock the same instance, so per item they run one
 * at a time.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Collections;

namespace Outlook
{
	/// <summary>
	/// The fixed GUID identifies the class to COM, and ClassInterfaceType.None means the runtime
	/// exposes no class interface, so COM clients reach the object only through the interfaces it
	/// implements.
	/// </summary>
	[GuidAttribute("00061032-0000-0000-c000-000000000046"), ClassInterface(ClassInterfaceType.None)]
	public class TaskItem : __TaskItem, ItemEvents_Event, ItemEvents_10_Event
	{
		/// <summary>
		/// Helpers subscribed through the ItemEvents connection point, one per added handler, in
		/// the order they were added. It stays null until the first add to any event of this group
		/// and goes back to null when the group's last helper is removed.
		/// </summary>
		private ArrayList m_aItemEventsHelpers;
		/// <summary>
		/// Connection point for the ItemEvents group, set by InitItemEvents. It is set and cleared
		/// together with m_aItemEventsHelpers, and each add tests this field, not the list, to
		/// decide whether the lookup must run.
		/// </summary>
		private UCOMIConnectionPoint m_ItemEventsCP;
		/// <summary>
		/// Same role as m_aItemEventsHelpers, but for the ItemEvents_10 group, holding
		/// ItemEvents_10_SinkHelper objects; the two lists never mix, so each count decides only
		/// when its own connection point is dropped.
		/// </summary>
		private ArrayList m_aItemEvents_10Helpers;
		/// <summary>
		/// Connection point for the ItemEvents_10 group, set by InitItemEvents_10 and cleared when
		/// that group's last helper is removed.
		/// </summary>
		private UCOMIConnectionPoint m_ItemEvents_10CP;

		#region EventProvider ItemEvents_Event Helpers

		/// <summary>
		/// Looks up the ItemEvents connection point and starts an empty helper list. It is called
		/// only under the lock and only when m_ItemEventsCP is null, so it never replaces a
		/// connection point still holding subscriptions.
		/// </summary>
		private void InitItemEvents()
		{
			UCOMIConnectionPoint cp = null;
			// The cast succeeds only if this object supports the connection point container
			// interface at run time; otherwise it throws InvalidCastException before any field
			// changes.
			UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
			// The sixteen bytes form the interface id whose connection point is requested; the
			// Guid(byte[]) constructor accepts only an array of exactly sixteen bytes.
			Guid riid = new Guid(new byte[] {
				(byte)0x3a, (byte)0x30, (byte)0x06, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x00, 
				(byte)0xc0, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x46});
			// If the lookup throws, neither field below is assigned, so the next add repeats the
			// whole lookup.
			cpc.FindConnectionPoint(ref riid, out cp);

			// Both fields are set here under the caller's lock, so no other add or remove can see
			// one set without the other.
			m_ItemEventsCP = cp;
			m_aItemEventsHelpers = new ArrayList();
		}

		/// <summary>
		/// Every event in this group follows the same add and remove pattern; only the helper field
		/// that holds the handler differs. This one keeps its handler in
		/// m_BeforeAttachmentSaveDelegate.
		/// </summary>
		public virtual event ItemEvents_BeforeAttachmentSaveEventHandler BeforeAttachmentSave
		{
			add
			{
				// One monitor on this instance guards both groups, so this add waits for any add
				// or remove on any other event of the same item.
				lock (this) 
				{
					// The first handler of the group, or the first one after the group was
					// emptied, triggers the connection point lookup.
					if( null == m_ItemEventsCP )
						InitItemEvents();

					// Each handler gets its own helper, so adding the same delegate twice yields
					// two helpers, two cookies and two subscriptions.
					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					// Advise subscribes the helper and returns the cookie that Unadvise needs
					// later. It runs before the helper is filled in and listed, so if it throws,
					// the list is left unchanged.
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					// Only this one delegate field is set; the helper's fields for the group's
					// other events stay null, which is what lets each remove match only helpers of
					// its own event.
					helper.m_BeforeAttachmentSaveDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					// A null list means no handler of this group is subscribed; aLen is then 0 and
					// the loop is skipped, so removing a delegate that was never added does
					// nothing.
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						// Delegate.Equals compares target and method, so a new delegate built from
						// the same method and object removes an earlier one. Helpers of other
						// events have this field null and are skipped, and a null value never
						// matches.
						if (helper.m_BeforeAttachmentSaveDelegate != null && helper.m_BeforeAttachmentSaveDelegate.Equals(value))
						{
							// The helper leaves the list before Unadvise, so the list holds only
							// helpers that are still meant to be subscribed.
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							// aLen was counted before RemoveAt, so a value of 1 means the list is
							// now empty. Example: Read and Write handlers give aLen 2, and
							// removing Write keeps the connection point. Removing Read then sees
							// aLen 1 and clears both fields, so the next add runs InitItemEvents
							// again.
							if (aLen <= 1)
							{
								m_ItemEventsCP = null;
								m_aItemEventsHelpers = null;
							}
							// Only the first matching helper is removed, so a delegate added twice
							// needs two removes. Stopping is also required because the list is now
							// shorter than aLen and may even be null.
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Same pattern, with the handler in m_AttachmentReadDelegate; it shares the ItemEvents
		/// connection point and list with every other event in this group.
		/// </summary>
		public virtual event ItemEvents_AttachmentReadEventHandler AttachmentRead
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_AttachmentReadDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_AttachmentReadDelegate != null && helper.m_AttachmentReadDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Uses m_AttachmentAddDelegate. The shared list counts helpers of all events in the group,
		/// so removing the last AttachmentAdd handler keeps the connection point while any other
		/// handler here remains.
		/// </summary>
		public virtual event ItemEvents_AttachmentAddEventHandler AttachmentAdd
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_AttachmentAddDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_AttachmentAddDelegate != null && helper.m_AttachmentAddDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_BeforeCheckNamesDelegate; each add costs one Advise call on the shared
		/// ItemEvents connection point, even for a delegate already subscribed.
		/// </summary>
		public virtual event ItemEvents_BeforeCheckNamesEventHandler BeforeCheckNames
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_BeforeCheckNamesDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_BeforeCheckNamesDelegate != null && helper.m_BeforeCheckNamesDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_WriteDelegate. Its remove scans the shared list from the start and stops at
		/// the first helper whose Write delegate equals the one passed.
		/// </summary>
		public virtual event ItemEvents_WriteEventHandler Write
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_WriteDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_WriteDelegate != null && helper.m_WriteDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// The new modifier lets this event hide any inherited member named Send; apart from that
		/// it follows the group's pattern, using m_SendDelegate.
		/// </summary>
		public virtual new event ItemEvents_SendEventHandler Send
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_SendDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_SendDelegate != null && helper.m_SendDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_ReplyAllDelegate; a helper added for Reply leaves this field null, so it never
		/// matches a ReplyAll remove.
		/// </summary>
		public virtual event ItemEvents_ReplyAllEventHandler ReplyAll
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_ReplyAllDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_ReplyAllDelegate != null && helper.m_ReplyAllDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_ReplyDelegate; the match test reads only this field, so helpers for ReplyAll
		/// or Forward are passed over.
		/// </summary>
		public virtual event ItemEvents_ReplyEventHandler Reply
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_ReplyDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_ReplyDelegate != null && helper.m_ReplyDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_ReadDelegate. Removing a Read handler clears the group's fields only when it
		/// was the group's sole remaining helper.
		/// </summary>
		public virtual event ItemEvents_ReadEventHandler Read
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_ReadDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_ReadDelegate != null && helper.m_ReadDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_PropertyChangeDelegate and subscribed through the ItemEvents connection point,
		/// separate from ItemEvents_10_PropertyChange below.
		/// </summary>
		public virtual event ItemEvents_PropertyChangeEventHandler PropertyChange
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_PropertyChangeDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_PropertyChangeDelegate != null && helper.m_PropertyChangeDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// The new modifier lets this event hide any inherited member named Close; add and remove
		/// otherwise match the group's pattern, with m_CloseDelegate.
		/// </summary>
		public virtual new event ItemEvents_CloseEventHandler Close
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_CloseDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_CloseDelegate != null && helper.m_CloseDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_ForwardDelegate; like every add here it takes the instance lock before
		/// touching the shared fields.
		/// </summary>
		public virtual event ItemEvents_ForwardEventHandler Forward
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_ForwardDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_ForwardDelegate != null && helper.m_ForwardDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_CustomPropertyChangeDelegate; it shares the group's cookie list, so its
		/// cookies are passed only to m_ItemEventsCP.Unadvise.
		/// </summary>
		public virtual event ItemEvents_CustomPropertyChangeEventHandler CustomPropertyChange
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_CustomPropertyChangeDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_CustomPropertyChangeDelegate != null && helper.m_CustomPropertyChangeDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_CustomActionDelegate; a remove while the group is empty returns at once
		/// because aLen is 0.
		/// </summary>
		public virtual event ItemEvents_CustomActionEventHandler CustomAction
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_CustomActionDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_CustomActionDelegate != null && helper.m_CustomActionDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_OpenDelegate; the last event of the ItemEvents group, with the same lazy setup
		/// and clear-on-last-remove behaviour.
		/// </summary>
		public virtual event ItemEvents_OpenEventHandler Open
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEventsCP )
						InitItemEvents();

					ItemEvents_SinkHelper helper = new ItemEvents_SinkHelper();
					int dwCookie;
					m_ItemEventsCP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_OpenDelegate = value;
					m_aItemEventsHelpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_SinkHelper helper = (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
						if (helper.m_OpenDelegate != null && helper.m_OpenDelegate.Equals(value))
						{
							m_aItemEventsHelpers.RemoveAt(i);
							m_ItemEventsCP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		#endregion

		#region EventProvider ItemEvents_10_Event Helpers

		/// <summary>
		/// Mirrors InitItemEvents for the second event interface: a different sixteen-byte id
		/// selects a separate connection point, stored in m_ItemEvents_10CP with a new list of its
		/// own.
		/// </summary>
		private void InitItemEvents_10()
		{
			UCOMIConnectionPoint cp = null;
			UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
			Guid riid = new Guid(new byte[] {
				(byte)0x2b, (byte)0x30, (byte)0x06, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x00, 
				(byte)0xc0, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x00, (byte)0x46});
			// As in InitItemEvents, if the lookup throws, both ItemEvents_10 fields stay null and
			// the next add retries it.
			cpc.FindConnectionPoint(ref riid, out cp);

			m_ItemEvents_10CP = cp;
			m_aItemEvents_10Helpers = new ArrayList();
		}

		/// <summary>
		/// The only ItemEvents_10 event with a plain name, since no ItemEvents event is called
		/// BeforeDelete. The others carry the ItemEvents_10_ prefix because a class cannot declare
		/// two events with the same name.
		/// </summary>
		public virtual event ItemEvents_10_BeforeDeleteEventHandler BeforeDelete
		{
			add
			{
				// Same monitor as the ItemEvents group, so adds and removes in either group on one
				// item never overlap.
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					// The cookie is valid only for this connection point, which is why removes in
					// this group always call Unadvise on m_ItemEvents_10CP.
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_BeforeDeleteDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_BeforeDeleteDelegate != null && helper.m_BeforeDeleteDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							// Emptying this group's list drops only the ItemEvents_10 fields; the
							// ItemEvents connection point and list are left as they are.
							if (aLen <= 1)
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
		/// Distinct from BeforeAttachmentSave. A handler added here goes to the ItemEvents_10
		/// connection point and must be removed through this event, since the other event's remove
		/// only searches m_aItemEventsHelpers.
		/// </summary>
		public virtual event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_BeforeAttachmentSave
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_BeforeAttachmentSaveDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_BeforeAttachmentSaveDelegate != null && helper.m_BeforeAttachmentSaveDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in the ItemEvents_10 helper's m_AttachmentReadDelegate; subscribing to
		/// AttachmentRead as well gives two separate subscriptions on two connection points.
		/// </summary>
		public virtual event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_AttachmentRead
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_AttachmentReadDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_AttachmentReadDelegate != null && helper.m_AttachmentReadDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_AttachmentAddDelegate of an ItemEvents_10_SinkHelper; the remove casts every
		/// list entry to that helper type.
		/// </summary>
		public virtual event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_AttachmentAdd
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_AttachmentAddDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_AttachmentAddDelegate != null && helper.m_AttachmentAddDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_BeforeCheckNamesDelegate; the group's connection point stays while any
		/// ItemEvents_10 handler, of any event, remains.
		/// </summary>
		public virtual event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_BeforeCheckNames
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_BeforeCheckNamesDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_BeforeCheckNamesDelegate != null && helper.m_BeforeCheckNamesDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_WriteDelegate; adding the same delegate twice needs two removes, one per
		/// helper and cookie.
		/// </summary>
		public virtual event ItemEvents_10_WriteEventHandler ItemEvents_10_Write
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_WriteDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_WriteDelegate != null && helper.m_WriteDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_SendDelegate; unlike Send above, it needs no new modifier because its prefixed
		/// name clashes with nothing.
		/// </summary>
		public virtual event ItemEvents_10_SendEventHandler ItemEvents_10_Send
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_SendDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_SendDelegate != null && helper.m_SendDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_ReplyAllDelegate; remove matches only helpers whose ReplyAll field is set and
		/// equal to the delegate passed.
		/// </summary>
		public virtual event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_ReplyAll
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_ReplyAllDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_ReplyAllDelegate != null && helper.m_ReplyAllDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_ReplyDelegate; removing from an empty or cleared group does nothing, since
		/// aLen is then 0.
		/// </summary>
		public virtual event ItemEvents_10_ReplyEventHandler ItemEvents_10_Reply
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_ReplyDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_ReplyDelegate != null && helper.m_ReplyDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_ReadDelegate; as elsewhere, Advise runs before the helper is listed, so a
		/// failed subscription leaves the list as it was.
		/// </summary>
		public virtual event ItemEvents_10_ReadEventHandler ItemEvents_10_Read
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_ReadDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_ReadDelegate != null && helper.m_ReadDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_PropertyChangeDelegate; independent of PropertyChange, which uses the other
		/// connection point and list.
		/// </summary>
		public virtual event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_PropertyChange
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_PropertyChangeDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_PropertyChangeDelegate != null && helper.m_PropertyChangeDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_CloseDelegate; no new modifier is needed because of the prefixed name.
		/// </summary>
		public virtual event ItemEvents_10_CloseEventHandler ItemEvents_10_Close
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_CloseDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_CloseDelegate != null && helper.m_CloseDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_ForwardDelegate; the removed helper's cookie goes to Unadvise only after the
		/// helper has left the list.
		/// </summary>
		public virtual event ItemEvents_10_ForwardEventHandler ItemEvents_10_Forward
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_ForwardDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_ForwardDelegate != null && helper.m_ForwardDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_CustomPropertyChangeDelegate; removing the group's sole helper nulls both
		/// ItemEvents_10 fields.
		/// </summary>
		public virtual event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_CustomPropertyChange
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_CustomPropertyChangeDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_CustomPropertyChangeDelegate != null && helper.m_CustomPropertyChangeDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_CustomActionDelegate; each add under the lock first makes sure the
		/// ItemEvents_10 connection point exists.
		/// </summary>
		public virtual event ItemEvents_10_CustomActionEventHandler ItemEvents_10_CustomAction
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_CustomActionDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_CustomActionDelegate != null && helper.m_CustomActionDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		/// Held in m_OpenDelegate; the last event of the ItemEvents_10 group, with the same add and
		/// remove steps as BeforeDelete.
		/// </summary>
		public virtual event ItemEvents_10_OpenEventHandler ItemEvents_10_Open
		{
			add
			{
				lock (this) 
				{
					if( null == m_ItemEvents_10CP )
						InitItemEvents_10();

					ItemEvents_10_SinkHelper helper = new ItemEvents_10_SinkHelper();
					int dwCookie;
					m_ItemEvents_10CP.Advise(helper, out dwCookie);
					helper.m_dwCookie = dwCookie;
					helper.m_OpenDelegate = value;
					m_aItemEvents_10Helpers.Add(helper);
				}
			}
			remove
			{
				lock( this )
				{
					int aLen = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
					for (int i = 0; i < aLen; i++)
					{
						ItemEvents_10_SinkHelper helper = (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
						if (helper.m_OpenDelegate != null && helper.m_OpenDelegate.Equals(value))
						{
							m_aItemEvents_10Helpers.RemoveAt(i);
							m_ItemEvents_10CP.Unadvise(helper.m_dwCookie);
							if (aLen <= 1)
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
		#endregion

		/// <summary>
		/// Internal, so code outside this assembly cannot construct the class directly. It sets no
		/// fields: both connection points and lists start null and are filled by the first add in
		/// each group.
		/// </summary>
		internal TaskItem()
		{
		}
	}
}

/*
 * Exposes two outgoing COM event interfaces of this object as .NET events by subscribing managed
 * handlers through connection points. Each interface has its own pair of fields: a connection
 * point, found lazily by an init method on the first add, and a list of sink helpers with one
 * helper per subscribed handler. Every add creates and advises a fresh helper that holds a single
 * delegate. Every remove finds the first helper whose slot for that event equals the handler,
 * unadvises it by its cookie, and clears both fields once that interface's list is empty. All adds
 * and removes for both interfaces take the same lock, on this instance.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Collections;
using System.Threading;
namespace Outlook {
	/// <summary>
	/// The GUID attribute gives the class its COM identity. ClassInterfaceType.None means no class
	/// interface is generated, so COM clients see the class only through the interfaces it lists.
	/// </summary>
	[Guid("00063050-0000-0000-C000-000000000046")]
	[ClassInterface(ClassInterfaceType.None)]
	public class Explorer : __Explorer, ExplorerEvents_Event, ExplorerEvents_10_Event {
		/// <summary>
		/// Holds one sink helper for each active subscription to the first event interface, in
		/// subscription order. It is null before the first add and again after the last helper is
		/// removed.
		/// </summary>
		ArrayList m_aExplorerEventsHelpers;
		/// <summary>
		/// Connection point for the first event interface. Each add tests it for null to decide
		/// whether to call InitExplorerEvents, and remove clears it together with the helper list.
		/// </summary>
		UCOMIConnectionPoint m_ExplorerEventsCP;
		/// <summary>
		/// Plays the same role as the list above for the second interface. It holds
		/// ExplorerEvents_10_SinkHelper objects, and none of the first interface's methods ever
		/// read it.
		/// </summary>
		ArrayList m_aExplorerEvents_10Helpers;
		/// <summary>
		/// Connection point for the second event interface. InitExplorerEvents_10 sets it, and it
		/// is cleared along with its list when the last helper of that interface is removed.
		/// </summary>
		UCOMIConnectionPoint m_ExplorerEvents_10CP;
		/// <summary>
		/// Finds the first interface's connection point on this object and starts an empty helper
		/// list. Only the add methods call it, while holding the lock and while the point field is
		/// null.
		/// </summary>
		void InitExplorerEvents()
		{
			UCOMIConnectionPoint cp;
			// The cast asks this object for its connection point container. If the object does not
			// supply that interface, an InvalidCastException is thrown before either field is
			// assigned.
			UCOMIConnectionPointContainer oCPC = (UCOMIConnectionPointContainer) this;
			// This IID picks the first event interface's connection point. InitExplorerEvents_10
			// uses a different IID, and that is the only thing that separates the two lookups.
			Guid iid = new Guid(new byte[] { 79, 48, 6, 0, 0, 0, 0, 0, 192, 0, 0, 0, 0, 0, 0, 70 }); // {0006304F-0000-0000-C000-000000000046}
			// A failed HRESULT from this call comes back as an exception. In that case cp is
			// never stored.
			oCPC.FindConnectionPoint(ref iid, out cp);
			// The point is stored before the list exists, but both assignments happen under the
			// caller's lock, so no other add or remove sees one set without the other.
			m_ExplorerEventsCP = cp;
			// The list starts empty. The add that called this method appends the first helper
			// right after its Advise call succeeds.
			m_aExplorerEventsHelpers = new ArrayList();
		}
		/// <summary>
		/// Subscribes a handler to the first interface's Close event by giving it a helper of its
		/// own. Adding the same handler twice creates two helpers and two connections, so it then
		/// takes two removes to detach it completely.
		/// </summary>
		public virtual void add_Close(ExplorerEvents_CloseEventHandler handler)
		{
			int cookie;
			ExplorerEvents_SinkHelper helper;
			// This lock on the instance is shared by every add and remove of both interfaces, so
			// lazy init, Advise and the list append run as one step relative to other subscribers.
			Monitor.Enter(this);
			try
			{
				// Lazy initialization: the first subscription to any event of this interface finds
				// the connection point, and so does the first subscription after every helper has
				// been removed.
				if (m_ExplorerEventsCP == null)
					InitExplorerEvents();
				// A separate helper per subscription gives each handler its own cookie, so one
				// handler can be unadvised without cutting off the others.
				helper = new ExplorerEvents_SinkHelper();
				// Advise registers the helper as a sink and returns the cookie for this
				// connection. If it throws, the finally block releases the lock and the helper is
				// never added to the list, but the point and the list stay initialized.
				m_ExplorerEventsCP.Advise(helper, out cookie);
				// The cookie is kept on the helper because Unadvise in remove_Close needs it, and
				// this helper is the only place it is stored.
				helper.m_dwCookie = cookie;
				// Only the Close slot is set here, and remove_Close compares against that same
				// slot.
				helper.m_CloseDelegate = handler;
				// Appending keeps subscription order, so a remove finds the earliest matching
				// helper first.
				m_aExplorerEventsHelpers.Add(helper);
			}
			finally
			{
				// Exit runs in finally so that an exception from init or Advise cannot leave the
				// lock held.
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Detaches one subscription of the handler. If the handler is not found, or nothing is
		/// subscribed, the call does nothing.
		/// </summary>
		public virtual void remove_Close(ExplorerEvents_CloseEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				// Reading the count before the loop also guards against a null list. With no list
				// yet, or after the last removal, count is 0 and the loop body never runs.
				int count = m_aExplorerEventsHelpers == null ? 0 : m_aExplorerEventsHelpers.Count;
				// Example: with helpers [A, B] and handler B, index 0 does not match and index 1
				// does. B is removed and its cookie unadvised, and since count was 2 both fields
				// stay set. A later remove of A sees count 1 and clears them.
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_SinkHelper helper = (ExplorerEvents_SinkHelper) m_aExplorerEventsHelpers[i];
					// The null check skips helpers made for other events, whose Close slot is not
					// set. Equals on delegates matches the same method on the same target, so a
					// delegate newly built from the same method still matches.
					if (helper.m_CloseDelegate != null &&
						helper.m_CloseDelegate.Equals(handler))
					{
						// The helper leaves the list before Unadvise is called. If Unadvise then
						// throws, the helper stays out of the list and the reset below is skipped.
						m_aExplorerEventsHelpers.RemoveAt(i);
						m_ExplorerEventsCP.Unadvise(helper.m_dwCookie);
						// count is the size before RemoveAt, so 1 means the list is now empty.
						// Both fields are dropped, and the next add rebuilds them through
						// InitExplorerEvents.
						if (count == 1)
						{
							m_ExplorerEventsCP = null;
							m_aExplorerEventsHelpers = null;
						}
						// The break is required because the list has just shrunk while the loop
						// still runs to the old count. It also means only the first match is
						// removed.
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Follows the same steps as add_Close but stores the handler in the selection-change slot.
		/// A helper made here is never matched by remove_Close, which looks only at the Close slot.
		/// </summary>
		public virtual void add_SelectionChange(ExplorerEvents_SelectionChangeEventHandler handler)
		{
			int cookie;
			ExplorerEvents_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEventsCP == null)
					InitExplorerEvents();
				helper = new ExplorerEvents_SinkHelper();
				m_ExplorerEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_SelectionChangeDelegate = handler;
				m_aExplorerEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Matches on the selection-change slot alone, so a handler that was also added for Close
		/// keeps its Close subscription after this call.
		/// </summary>
		public virtual void remove_SelectionChange(ExplorerEvents_SelectionChangeEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEventsHelpers == null ? 0 : m_aExplorerEventsHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_SinkHelper helper = (ExplorerEvents_SinkHelper) m_aExplorerEventsHelpers[i];
					// Example: after add_Close(X) and then add_SelectionChange(Y) the list is [h1,
					// h2]. At index 0, h1's selection-change slot is null and is skipped. At index
					// 1, h2 matches Y and is removed.
					if (helper.m_SelectionChangeDelegate != null &&
						helper.m_SelectionChangeDelegate.Equals(handler))
					{
						m_aExplorerEventsHelpers.RemoveAt(i);
						m_ExplorerEventsCP.Unadvise(helper.m_dwCookie);
						// The reset depends on the whole shared list, not on this event alone. It
						// fires only when this helper was the last one for any event of the first
						// interface.
						if (count == 1)
						{
							m_ExplorerEventsCP = null;
							m_aExplorerEventsHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a Deactivate handler. Its helper sits in the same list as the Close and
		/// SelectionChange helpers and is advised on the same connection point.
		/// </summary>
		public virtual void add_Deactivate(ExplorerEvents_DeactivateEventHandler handler)
		{
			int cookie;
			ExplorerEvents_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEventsCP == null)
					InitExplorerEvents();
				helper = new ExplorerEvents_SinkHelper();
				m_ExplorerEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_DeactivateDelegate = handler;
				m_aExplorerEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Example: after add_Deactivate(D) twice, the list holds [h1, h2]. One call here removes
		/// h1 and unadvises its cookie, and h2 stays advised until a second call.
		/// </summary>
		public virtual void remove_Deactivate(ExplorerEvents_DeactivateEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEventsHelpers == null ? 0 : m_aExplorerEventsHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_SinkHelper helper = (ExplorerEvents_SinkHelper) m_aExplorerEventsHelpers[i];
					// Each helper carries one filled slot, so for a given handler this test can be
					// true only for helpers created by add_Deactivate.
					if (helper.m_DeactivateDelegate != null &&
						helper.m_DeactivateDelegate.Equals(handler))
					{
						m_aExplorerEventsHelpers.RemoveAt(i);
						m_ExplorerEventsCP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEventsCP = null;
							m_aExplorerEventsHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a BeforeViewSwitch handler using the shared lazy init, a per-handler helper
		/// and a cookie.
		/// </summary>
		public virtual void add_BeforeViewSwitch(ExplorerEvents_BeforeViewSwitchEventHandler handler)
		{
			int cookie;
			ExplorerEvents_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEventsCP == null)
					InitExplorerEvents();
				helper = new ExplorerEvents_SinkHelper();
				m_ExplorerEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeViewSwitchDelegate = handler;
				m_aExplorerEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes a BeforeViewSwitch handler. The search is linear in the number of helpers
		/// for all events of the first interface, not just this one.
		/// </summary>
		public virtual void remove_BeforeViewSwitch(ExplorerEvents_BeforeViewSwitchEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEventsHelpers == null ? 0 : m_aExplorerEventsHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_SinkHelper helper = (ExplorerEvents_SinkHelper) m_aExplorerEventsHelpers[i];
					// Removing a different event's handler with the same delegate has no effect
					// here, because only the BeforeViewSwitch slot is compared.
					if (helper.m_BeforeViewSwitchDelegate != null &&
						helper.m_BeforeViewSwitchDelegate.Equals(handler))
					{
						m_aExplorerEventsHelpers.RemoveAt(i);
						m_ExplorerEventsCP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEventsCP = null;
							m_aExplorerEventsHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a ViewSwitch handler. The helper is appended only after Advise has returned a
		/// cookie.
		/// </summary>
		public virtual void add_ViewSwitch(ExplorerEvents_ViewSwitchEventHandler handler)
		{
			int cookie;
			ExplorerEvents_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEventsCP == null)
					InitExplorerEvents();
				helper = new ExplorerEvents_SinkHelper();
				m_ExplorerEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ViewSwitchDelegate = handler;
				m_aExplorerEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes a ViewSwitch handler. The helpers after the removed index shift down by
		/// one, and the immediate break keeps the loop from reading the shifted entries.
		/// </summary>
		public virtual void remove_ViewSwitch(ExplorerEvents_ViewSwitchEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEventsHelpers == null ? 0 : m_aExplorerEventsHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_SinkHelper helper = (ExplorerEvents_SinkHelper) m_aExplorerEventsHelpers[i];
					if (helper.m_ViewSwitchDelegate != null &&
						helper.m_ViewSwitchDelegate.Equals(handler))
					{
						m_aExplorerEventsHelpers.RemoveAt(i);
						m_ExplorerEventsCP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEventsCP = null;
							m_aExplorerEventsHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a BeforeFolderSwitch handler to the first interface.
		/// </summary>
		public virtual void add_BeforeFolderSwitch(ExplorerEvents_BeforeFolderSwitchEventHandler handler)
		{
			int cookie;
			ExplorerEvents_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEventsCP == null)
					InitExplorerEvents();
				helper = new ExplorerEvents_SinkHelper();
				m_ExplorerEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeFolderSwitchDelegate = handler;
				m_aExplorerEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes a BeforeFolderSwitch handler. The cookie passed to Unadvise is the one
		/// saved when that specific helper was advised.
		/// </summary>
		public virtual void remove_BeforeFolderSwitch(ExplorerEvents_BeforeFolderSwitchEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEventsHelpers == null ? 0 : m_aExplorerEventsHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_SinkHelper helper = (ExplorerEvents_SinkHelper) m_aExplorerEventsHelpers[i];
					if (helper.m_BeforeFolderSwitchDelegate != null &&
						helper.m_BeforeFolderSwitchDelegate.Equals(handler))
					{
						m_aExplorerEventsHelpers.RemoveAt(i);
						m_ExplorerEventsCP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEventsCP = null;
							m_aExplorerEventsHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a FolderSwitch handler. If this is the first add after the list was emptied,
		/// InitExplorerEvents runs again and looks the connection point up anew.
		/// </summary>
		public virtual void add_FolderSwitch(ExplorerEvents_FolderSwitchEventHandler handler)
		{
			int cookie;
			ExplorerEvents_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEventsCP == null)
					InitExplorerEvents();
				helper = new ExplorerEvents_SinkHelper();
				m_ExplorerEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_FolderSwitchDelegate = handler;
				m_aExplorerEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes a FolderSwitch handler. When nothing matches, neither the list nor the
		/// connection point changes.
		/// </summary>
		public virtual void remove_FolderSwitch(ExplorerEvents_FolderSwitchEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEventsHelpers == null ? 0 : m_aExplorerEventsHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_SinkHelper helper = (ExplorerEvents_SinkHelper) m_aExplorerEventsHelpers[i];
					if (helper.m_FolderSwitchDelegate != null &&
						helper.m_FolderSwitchDelegate.Equals(handler))
					{
						m_aExplorerEventsHelpers.RemoveAt(i);
						m_ExplorerEventsCP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEventsCP = null;
							m_aExplorerEventsHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes an Activate handler, the last event of the first interface handled here.
		/// </summary>
		public virtual void add_Activate(ExplorerEvents_ActivateEventHandler handler)
		{
			int cookie;
			ExplorerEvents_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEventsCP == null)
					InitExplorerEvents();
				helper = new ExplorerEvents_SinkHelper();
				m_ExplorerEventsCP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ActivateDelegate = handler;
				m_aExplorerEventsHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes an Activate handler. Clearing the fields here affects all the first
		/// interface's events, because they share the list and the point.
		/// </summary>
		public virtual void remove_Activate(ExplorerEvents_ActivateEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEventsHelpers == null ? 0 : m_aExplorerEventsHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_SinkHelper helper = (ExplorerEvents_SinkHelper) m_aExplorerEventsHelpers[i];
					if (helper.m_ActivateDelegate != null &&
						helper.m_ActivateDelegate.Equals(handler))
					{
						m_aExplorerEventsHelpers.RemoveAt(i);
						m_ExplorerEventsCP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEventsCP = null;
							m_aExplorerEventsHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Counterpart of InitExplorerEvents for the second interface. It fills only the _10
		/// fields, so setting up one interface never sets up or resets the other.
		/// </summary>
		void InitExplorerEvents_10()
		{
			UCOMIConnectionPoint cp;
			UCOMIConnectionPointContainer oCPC = (UCOMIConnectionPointContainer) this;
			// A different IID from the one in InitExplorerEvents, selecting the second interface's
			// connection point.
			Guid iid = new Guid(new byte[] { 15, 48, 6, 0, 0, 0, 0, 0, 192, 0, 0, 0, 0, 0, 0, 70 }); // {0006300F-0000-0000-C000-000000000046}
			// A failure here surfaces as an exception, and in that case neither _10 field is
			// assigned.
			oCPC.FindConnectionPoint(ref iid, out cp);
			m_ExplorerEvents_10CP = cp;
			m_aExplorerEvents_10Helpers = new ArrayList();
		}
		/// <summary>
		/// First add for the second interface. It uses ExplorerEvents_10_SinkHelper and the _10
		/// fields, and it initializes them lazily through InitExplorerEvents_10.
		/// </summary>
		public virtual void add_BeforeItemPaste(ExplorerEvents_10_BeforeItemPasteEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeItemPasteDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Searches only the second interface's list, so helpers of the first interface are never
		/// examined or unadvised here.
		/// </summary>
		public virtual void remove_BeforeItemPaste(ExplorerEvents_10_BeforeItemPasteEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_BeforeItemPasteDelegate != null &&
						helper.m_BeforeItemPasteDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						// Once the second list is empty, its point and list are cleared. The first
						// interface's fields are left as they were.
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a BeforeItemCut handler to the second interface with its own helper and
		/// cookie.
		/// </summary>
		public virtual void add_BeforeItemCut(ExplorerEvents_10_BeforeItemCutEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeItemCutDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes one BeforeItemCut subscription, the earliest one that matches.
		/// </summary>
		public virtual void remove_BeforeItemCut(ExplorerEvents_10_BeforeItemCutEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_BeforeItemCutDelegate != null &&
						helper.m_BeforeItemCutDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a BeforeItemCopy handler. The cookie is set on the helper before the helper
		/// is placed in the list.
		/// </summary>
		public virtual void add_BeforeItemCopy(ExplorerEvents_10_BeforeItemCopyEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeItemCopyDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes a BeforeItemCopy handler, matching on the copy slot only.
		/// </summary>
		public virtual void remove_BeforeItemCopy(ExplorerEvents_10_BeforeItemCopyEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_BeforeItemCopyDelegate != null &&
						helper.m_BeforeItemCopyDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a BeforeSize handler to the second interface.
		/// </summary>
		public virtual void add_BeforeSize(ExplorerEvents_10_BeforeSizeEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeSizeDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes a BeforeSize handler. A null list gives a count of 0 and an immediate
		/// return.
		/// </summary>
		public virtual void remove_BeforeSize(ExplorerEvents_10_BeforeSizeEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_BeforeSizeDelegate != null &&
						helper.m_BeforeSizeDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a BeforeMove handler to the second interface.
		/// </summary>
		public virtual void add_BeforeMove(ExplorerEvents_10_BeforeMoveEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeMoveDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes a BeforeMove handler. The helper leaves the list before its connection is
		/// unadvised.
		/// </summary>
		public virtual void remove_BeforeMove(ExplorerEvents_10_BeforeMoveEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_BeforeMoveDelegate != null &&
						helper.m_BeforeMoveDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a BeforeMinimize handler to the second interface.
		/// </summary>
		public virtual void add_BeforeMinimize(ExplorerEvents_10_BeforeMinimizeEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeMinimizeDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes a BeforeMinimize handler, comparing delegates by target and method.
		/// </summary>
		public virtual void remove_BeforeMinimize(ExplorerEvents_10_BeforeMinimizeEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_BeforeMinimizeDelegate != null &&
						helper.m_BeforeMinimizeDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes a BeforeMaximize handler to the second interface.
		/// </summary>
		public virtual void add_BeforeMaximize(ExplorerEvents_10_BeforeMaximizeEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeMaximizeDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes a BeforeMaximize handler. The two interfaces have separate lists, so the
		/// count here covers only the second one.
		/// </summary>
		public virtual void remove_BeforeMaximize(ExplorerEvents_10_BeforeMaximizeEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_BeforeMaximizeDelegate != null &&
						helper.m_BeforeMaximizeDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Close event of the second interface. The prefixed name keeps its accessors distinct from
		/// add_Close. Its helper goes into the second list, so remove_Close cannot detach it.
		/// </summary>
		public virtual void add_ExplorerEvents_10_Close(ExplorerEvents_10_CloseEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CloseDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Detaches only Close subscriptions made through add_ExplorerEvents_10_Close.
		/// Subscriptions made through add_Close need remove_Close.
		/// </summary>
		public virtual void remove_ExplorerEvents_10_Close(ExplorerEvents_10_CloseEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_CloseDelegate != null &&
						helper.m_CloseDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes to the second interface's SelectionChange. This is a separate connection from
		/// add_SelectionChange, so a handler added through both is advised twice.
		/// </summary>
		public virtual void add_ExplorerEvents_10_SelectionChange(ExplorerEvents_10_SelectionChangeEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_SelectionChangeDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Matches the selection-change slot in the second list only.
		/// </summary>
		public virtual void remove_ExplorerEvents_10_SelectionChange(ExplorerEvents_10_SelectionChangeEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_SelectionChangeDelegate != null &&
						helper.m_SelectionChangeDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes to the second interface's Deactivate event.
		/// </summary>
		public virtual void add_ExplorerEvents_10_Deactivate(ExplorerEvents_10_DeactivateEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_DeactivateDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes from the second interface's Deactivate event. Helpers of the first
		/// interface stay advised.
		/// </summary>
		public virtual void remove_ExplorerEvents_10_Deactivate(ExplorerEvents_10_DeactivateEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_DeactivateDelegate != null &&
						helper.m_DeactivateDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes to the second interface's BeforeViewSwitch event.
		/// </summary>
		public virtual void add_ExplorerEvents_10_BeforeViewSwitch(ExplorerEvents_10_BeforeViewSwitchEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeViewSwitchDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes from the second interface's BeforeViewSwitch event.
		/// </summary>
		public virtual void remove_ExplorerEvents_10_BeforeViewSwitch(ExplorerEvents_10_BeforeViewSwitchEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_BeforeViewSwitchDelegate != null &&
						helper.m_BeforeViewSwitchDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes to the second interface's ViewSwitch event.
		/// </summary>
		public virtual void add_ExplorerEvents_10_ViewSwitch(ExplorerEvents_10_ViewSwitchEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ViewSwitchDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes from the second interface's ViewSwitch event. The break after RemoveAt
		/// again keeps the index within the shrunken list.
		/// </summary>
		public virtual void remove_ExplorerEvents_10_ViewSwitch(ExplorerEvents_10_ViewSwitchEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_ViewSwitchDelegate != null &&
						helper.m_ViewSwitchDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes to the second interface's BeforeFolderSwitch event.
		/// </summary>
		public virtual void add_ExplorerEvents_10_BeforeFolderSwitch(ExplorerEvents_10_BeforeFolderSwitchEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeFolderSwitchDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes from the second interface's BeforeFolderSwitch event.
		/// </summary>
		public virtual void remove_ExplorerEvents_10_BeforeFolderSwitch(ExplorerEvents_10_BeforeFolderSwitchEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_BeforeFolderSwitchDelegate != null &&
						helper.m_BeforeFolderSwitchDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes to the second interface's FolderSwitch event.
		/// </summary>
		public virtual void add_ExplorerEvents_10_FolderSwitch(ExplorerEvents_10_FolderSwitchEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_FolderSwitchDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes from the second interface's FolderSwitch event.
		/// </summary>
		public virtual void remove_ExplorerEvents_10_FolderSwitch(ExplorerEvents_10_FolderSwitchEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_FolderSwitchDelegate != null &&
						helper.m_FolderSwitchDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Subscribes to the second interface's Activate event, the last accessor pair.
		/// </summary>
		public virtual void add_ExplorerEvents_10_Activate(ExplorerEvents_10_ActivateEventHandler handler)
		{
			int cookie;
			ExplorerEvents_10_SinkHelper helper;
			Monitor.Enter(this);
			try
			{
				if (m_ExplorerEvents_10CP == null)
					InitExplorerEvents_10();
				helper = new ExplorerEvents_10_SinkHelper();
				m_ExplorerEvents_10CP.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ActivateDelegate = handler;
				m_aExplorerEvents_10Helpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes from the second interface's Activate event. If this removes the last helper
		/// of the second interface, InitExplorerEvents_10 runs again on the next add.
		/// </summary>
		public virtual void remove_ExplorerEvents_10_Activate(ExplorerEvents_10_ActivateEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aExplorerEvents_10Helpers == null ? 0 : m_aExplorerEvents_10Helpers.Count;
				for (int i = 0; i < count; i++)
				{
					ExplorerEvents_10_SinkHelper helper = (ExplorerEvents_10_SinkHelper) m_aExplorerEvents_10Helpers[i];
					if (helper.m_ActivateDelegate != null &&
						helper.m_ActivateDelegate.Equals(handler))
					{
						m_aExplorerEvents_10Helpers.RemoveAt(i);
						m_ExplorerEvents_10CP.Unadvise(helper.m_dwCookie);
						if (count == 1)
						{
							m_ExplorerEvents_10CP = null;
							m_aExplorerEvents_10Helpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Because the constructor is internal, code outside this assembly cannot create instances
		/// with new.
		/// </summary>
		internal Explorer() {}
		public virtual void Dispose()
		{
			// Invoking object.Finalize through reflection dispatches virtually, so the most
			// derived finalizer of this instance runs now rather than when the garbage collector
			// reaches it.
			typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
			// Runs after the explicit finalization so the garbage collector does not run the
			// finalizer a second time for this instance.
			GC.SuppressFinalize(this);
		}
	}
}

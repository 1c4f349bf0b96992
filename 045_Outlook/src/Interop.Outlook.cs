/*
 * Bridges COM connection-point events to .NET delegates. The sealed sink helper classes implement
 * the event interfaces. Each callback checks its own delegate field and, if one is set, calls it
 * with the same arguments. DocumentItem exposes add_ and remove_ accessors for two event sets.
 * Every add creates a new helper, advises it on that set's connection point, and records the
 * returned cookie and the handler on the helper before keeping it in a list. Every remove finds
 * the first helper holding an equal handler, drops it and calls Unadvise with its cookie. Each
 * set's connection point and list are created on its first add and set to null when its last
 * helper is removed, all under lock(this).
 */
#pragma warning disable 1591
using System;
using System.Runtime;
using System.Runtime.InteropServices;

namespace Outlook {
    /// <summary>
    ///ApplicationEvents_SinkHelper 
    ///</summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ApplicationEvents_SinkHelper : Outlook.ApplicationEvents {
        
        /// <summary>
        /// Each m_...Delegate field holds the handler for one callback, or null when none is set.
        /// The callbacks read these public fields directly, so the code that registers a helper
        /// assigns handlers here. A field may hold a multicast delegate, which runs several
        /// handlers in one callback.
        /// </summary>
        public Outlook.ApplicationEvents_QuitEventHandler m_QuitDelegate;
        
        public Outlook.ApplicationEvents_StartupEventHandler m_StartupDelegate;
        
        public Outlook.ApplicationEvents_OptionsPagesAddEventHandler m_OptionsPagesAddDelegate;
        
        public Outlook.ApplicationEvents_ReminderEventHandler m_ReminderDelegate;
        
        public Outlook.ApplicationEvents_NewMailEventHandler m_NewMailDelegate;
        
        public Outlook.ApplicationEvents_ItemSendEventHandler m_ItemSendDelegate;
        
        /// <summary>
        /// Connection cookie. It is 0 after construction and changes only when code assigns it, as
        /// the item-event accessors below do for their own helpers before passing the value to
        /// Unadvise.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// When no handler is set, the callback does nothing. Otherwise it runs the handler on the
        /// calling thread, and any exception the handler throws propagates to the caller of Quit.
        /// </summary>
        public void Quit() {
            if ((this.m_QuitDelegate != null)) {
                this.m_QuitDelegate();
            }
        }
        
        /// <summary>
        /// Uses the same null-guarded forwarding as Quit: no arguments, no result, and nothing
        /// happens while m_StartupDelegate is null.
        /// </summary>
        public void Startup() {
            if ((this.m_StartupDelegate != null)) {
                this.m_StartupDelegate();
            }
        }
        
        /// <summary>
        /// Passes the PropertyPages object to the handler unchanged. Only the delegate is checked,
        /// not the argument, so a null argument is forwarded as null.
        /// </summary>
        public void OptionsPagesAdd(Outlook.PropertyPages a) {
            if ((this.m_OptionsPagesAddDelegate != null)) {
                this.m_OptionsPagesAddDelegate(a);
            }
        }
        
        /// <summary>
        /// The argument is typed as object and forwarded without a cast or check, so the handler
        /// receives exactly what the caller passed.
        /// </summary>
        public void Reminder(object a) {
            if ((this.m_ReminderDelegate != null)) {
                this.m_ReminderDelegate(a);
            }
        }
        
        public void NewMail() {
            if ((this.m_NewMailDelegate != null)) {
                this.m_NewMailDelegate();
            }
        }
        
        /// <summary>
        /// b is passed to the handler by reference, so the caller sees any value the handler writes
        /// to it after this returns. When no handler is set, b keeps the value the caller passed
        /// in.
        /// </summary>
        public void ItemSend(object a, ref bool b) {
            if ((this.m_ItemSendDelegate != null)) {
                this.m_ItemSendDelegate(a, ref b);
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can create helpers. The explicit assignments
        /// match the field defaults: cookie 0 and every handler null, which makes each callback a
        /// no-op until a delegate is stored.
        /// </summary>
        internal ApplicationEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_QuitDelegate = null;
            this.m_StartupDelegate = null;
            this.m_OptionsPagesAddDelegate = null;
            this.m_ReminderDelegate = null;
            this.m_NewMailDelegate = null;
            this.m_ItemSendDelegate = null;
        }
    }
    
    /// <summary>
    ///ApplicationEvents_10_SinkHelper 
    ///</summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ApplicationEvents_10_SinkHelper : Outlook.ApplicationEvents_10 {
        
        /// <summary>
        /// Has the same shape as ApplicationEvents_SinkHelper, plus three void callbacks. The six
        /// callbacks shared with that class return int, and each hands the handler's value back to
        /// its caller.
        /// </summary>
        public Outlook.ApplicationEvents_10_MAPILogonCompleteEventHandler m_MAPILogonCompleteDelegate;
        
        public Outlook.ApplicationEvents_10_AdvancedSearchStoppedEventHandler m_AdvancedSearchStoppedDelegate;
        
        public Outlook.ApplicationEvents_10_AdvancedSearchCompleteEventHandler m_AdvancedSearchCompleteDelegate;
        
        public Outlook.ApplicationEvents_10_QuitEventHandler m_QuitDelegate;
        
        public Outlook.ApplicationEvents_10_StartupEventHandler m_StartupDelegate;
        
        public Outlook.ApplicationEvents_10_OptionsPagesAddEventHandler m_OptionsPagesAddDelegate;
        
        public Outlook.ApplicationEvents_10_ReminderEventHandler m_ReminderDelegate;
        
        public Outlook.ApplicationEvents_10_NewMailEventHandler m_NewMailDelegate;
        
        public Outlook.ApplicationEvents_10_ItemSendEventHandler m_ItemSendDelegate;
        
        /// <summary>
        /// Connection cookie, 0 until assigned, as in ApplicationEvents_SinkHelper.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Void callback: runs the handler if one is set and otherwise does nothing.
        /// </summary>
        public void MAPILogonComplete() {
            if ((this.m_MAPILogonCompleteDelegate != null)) {
                this.m_MAPILogonCompleteDelegate();
            }
        }
        
        /// <summary>
        /// Forwards the Search object unchanged; a null argument is passed on as null.
        /// </summary>
        public void AdvancedSearchStopped(Outlook.Search a) {
            if ((this.m_AdvancedSearchStoppedDelegate != null)) {
                this.m_AdvancedSearchStoppedDelegate(a);
            }
        }
        
        /// <summary>
        /// Works like AdvancedSearchStopped but uses its own delegate field, so a handler stored
        /// for one never receives the other's callbacks.
        /// </summary>
        public void AdvancedSearchComplete(Outlook.Search a) {
            if ((this.m_AdvancedSearchCompleteDelegate != null)) {
                this.m_AdvancedSearchCompleteDelegate(a);
            }
        }
        
        /// <summary>
        /// Returns whatever the handler returns, or 0 when there is no handler. For example, a
        /// handler returning 5 makes Quit return 5. After m_QuitDelegate is set back to null, the
        /// next call returns 0.
        /// </summary>
        public int Quit() {
            if ((this.m_QuitDelegate != null)) {
                return this.m_QuitDelegate();
            }
            // Result when no handler is present.
            return 0;
        }
        
        /// <summary>
        /// Follows the same rule as Quit: the handler's result, or 0 when m_StartupDelegate is
        /// null.
        /// </summary>
        public int Startup() {
            if ((this.m_StartupDelegate != null)) {
                return this.m_StartupDelegate();
            }
            return 0;
        }
        
        /// <summary>
        /// Forwards the pages object and returns the handler's result. When no handler is set, it
        /// calls nothing and returns 0.
        /// </summary>
        public int OptionsPagesAdd(Outlook.PropertyPages a) {
            if ((this.m_OptionsPagesAddDelegate != null)) {
                return this.m_OptionsPagesAddDelegate(a);
            }
            return 0;
        }
        
        /// <summary>
        /// Forwards the argument unchanged as object and returns the handler's result, or 0 when no
        /// handler is set.
        /// </summary>
        public int Reminder(object a) {
            if ((this.m_ReminderDelegate != null)) {
                return this.m_ReminderDelegate(a);
            }
            return 0;
        }
        
        /// <summary>
        /// Returns the handler's result, or 0 while m_NewMailDelegate is null.
        /// </summary>
        public int NewMail() {
            if ((this.m_NewMailDelegate != null)) {
                return this.m_NewMailDelegate();
            }
            return 0;
        }
        
        /// <summary>
        /// Combines both rules. b goes to the handler by reference, so the handler can change it,
        /// and the handler's int comes back as the result. With no handler, b is untouched and 0 is
        /// returned.
        /// </summary>
        public int ItemSend(object a, ref bool b) {
            if ((this.m_ItemSendDelegate != null)) {
                return this.m_ItemSendDelegate(a, ref b);
            }
            return 0;
        }
        
        /// <summary>
        /// Internal constructor. All nine handler fields start null and the cookie starts at 0, so
        /// every int callback returns 0 until a handler is stored.
        /// </summary>
        internal ApplicationEvents_10_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_MAPILogonCompleteDelegate = null;
            this.m_AdvancedSearchStoppedDelegate = null;
            this.m_AdvancedSearchCompleteDelegate = null;
            this.m_QuitDelegate = null;
            this.m_StartupDelegate = null;
            this.m_OptionsPagesAddDelegate = null;
            this.m_ReminderDelegate = null;
            this.m_NewMailDelegate = null;
            this.m_ItemSendDelegate = null;
        }
    }
}
#pragma warning restore 1591

namespace Outlook
{
	#region Outlook Event Classes

	/// <summary>
	/// Its event accessors manage COM connection-point subscriptions for two event sets. Each set
	/// has its own connection point and helper list, created lazily by InitItemEvents or
	/// InitItemEvents_10 and reset to null when the set's last helper is removed. Each add call
	/// creates exactly one helper, so every helper in a list has been advised.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.Guid("00061061-0000-0000-c000-000000000046")]
	public class DocumentItem : Outlook.__DocumentItem, Outlook.ItemEvents_Event, Outlook.ItemEvents_10_Event
	{
		/// <summary>
		/// Holds the helpers advised on m_ItemEventsCP, in the order they were added. It is null
		/// until the first ItemEvents add and becomes null again after the last remove. The remove_
		/// methods scan it from index 0, so the oldest matching subscription is removed first.
		/// </summary>
		private System.Collections.ArrayList m_aItemEventsHelpers;
		/// <summary>
		/// Connection point for the ItemEvents set. Every ItemEvents add checks it for null to
		/// decide whether initialization is needed.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEventsCP;
		/// <summary>
		/// Plays the same role as m_aItemEventsHelpers for the ItemEvents_10 set, holding
		/// ItemEvents_10_SinkHelper instances.
		/// </summary>
		private System.Collections.ArrayList m_aItemEvents_10Helpers;
		/// <summary>
		/// Connection point for the ItemEvents_10 set. Null means InitItemEvents_10 must run before
		/// the next Advise.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEvents_10CP;

		/// <summary>
		/// Looks up this object's connection point for the ItemEvents set and starts an empty
		/// helper list. Callers run it only under lock(this) and only while m_ItemEventsCP is null.
		/// </summary>
		private void InitItemEvents()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pConnPoint = null;
			// The cast requires this object to implement the connection-point container interface.
			// If it does not, the cast throws InvalidCastException and neither field changes.
			System.Runtime.InteropServices.UCOMIConnectionPointContainer pConnPointContainer 
				= (System.Runtime.InteropServices.UCOMIConnectionPointContainer)this;
			// The Guid(byte[]) constructor requires exactly 16 bytes. This fixed identifier tells
			// FindConnectionPoint which event interface's connection point to return.
			System.Guid tmp_guid 
				= new System.Guid
				(new byte[] {58, 48, 6, 0, 0, 0, 0, 0, 192, 0, 0, 0, 0, 0, 0, 70});
			// If the lookup throws, the fields below are never assigned. m_ItemEventsCP stays
			// null, and the next add retries the lookup.
			pConnPointContainer.FindConnectionPoint(ref tmp_guid, out pConnPoint);
			m_ItemEventsCP = pConnPoint;
			// Creates a fresh list on every initialization, so re-initializing after the last
			// remove starts empty.
			m_aItemEventsHelpers = new System.Collections.ArrayList();
		}

		#region ItemEvents Event Support
		/// <summary>
		/// Subscribes one handler to BeforeAttachmentSave of the ItemEvents set, giving it a
		/// dedicated helper and connection. Adding the same delegate twice creates two helpers with
		/// two cookies, and undoing that takes two remove calls.
		/// </summary>
		public void add_BeforeAttachmentSave(
			Outlook.ItemEvents_BeforeAttachmentSaveEventHandler eventSink)
		{
			// Serializes lazy setup and list changes with every other add_ and remove_ on this
			// instance, so two first subscribers cannot both run InitItemEvents.
			lock(this)
			{
				// A null connection point means no ItemEvents subscription exists yet, or the last
				// one was removed. The lookup and list must be created first.
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				// Each subscription gets its own helper, and no helper is shared between handlers.
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				// Advise connects the helper to the event source and returns the cookie that
				// identifies this connection. If Advise throws, the helper is never added to the
				// list, so the list holds only advised helpers.
				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				// The cookie is known only after Advise returns, which fixes this order. It is
				// kept on the helper because remove_BeforeAttachmentSave needs it for Unadvise.
				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				// Only this delegate field is assigned here, and remove_BeforeAttachmentSave finds
				// the helper by comparing this same field.
				tmp_SinkHelper.m_BeforeAttachmentSaveDelegate = eventSink;

				// Appending keeps list order equal to subscription order.
				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Undoes one add_BeforeAttachmentSave. It finds the first helper whose
		/// BeforeAttachmentSave delegate equals eventSink, disconnects it and drops it. A handler
		/// that was never added, or a call made before any add, changes nothing.
		/// </summary>
		public void remove_BeforeAttachmentSave(
			Outlook.ItemEvents_BeforeAttachmentSaveEventHandler eventSink)
		{
			// Takes the same lock as the add methods, so the list cannot change during the scan.
			lock(this)
			{
				// A null list gives a count of 0, so the loop is skipped and m_ItemEventsCP, which
				// is also null then, is never touched.
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				// iCnt is read only once. That works because the loop stops at the first removal.
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					// The null check skips helpers whose field for this event is unset. Delegate
					// Equals compares target and method, so a new delegate wrapping the same
					// method on the same object matches the one added.
					if( tmp_SinkHelper.m_BeforeAttachmentSaveDelegate != null
						&& tmp_SinkHelper.m_BeforeAttachmentSaveDelegate.Equals(eventSink))
					{
						// The helper leaves the list before Unadvise runs. If Unadvise throws, the
						// helper is already gone and the reset below does not happen.
						m_aItemEventsHelpers.RemoveAt(i);
						// The cookie saved at add time identifies only this helper's connection.
						// Other helpers on the same connection point stay connected.
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						// iCnt is the count before RemoveAt, so 1 means the list is now empty.
						// With three helpers, iCnt is 3 and both fields are kept, leaving two
						// helpers. With a lone helper, iCnt is 1 and both fields become null, so
						// the next add calls InitItemEvents again.
						if (iCnt == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}

						// Stops after one match, so with duplicates each call removes only the
						// oldest. Continuing with the stale iCnt could index past the end of the
						// shrunken list.
						break;
					}
				}
			}
		}

		/// <summary>
		/// Follows the same steps as add_BeforeAttachmentSave, storing the handler in
		/// m_AttachmentReadDelegate of a new ItemEvents helper with its own cookie.
		/// </summary>
		public void add_AttachmentRead(
			Outlook.ItemEvents_AttachmentReadEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_AttachmentReadDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Matches only on m_AttachmentReadDelegate, so an equal delegate added for another event
		/// is not removed here. The last-helper reset works as in remove_BeforeAttachmentSave.
		/// </summary>
		public void remove_AttachmentRead(
			Outlook.ItemEvents_AttachmentReadEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_AttachmentReadDelegate != null
						&& tmp_SinkHelper.m_AttachmentReadDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// Creates one ItemEvents helper per call, holding the handler in m_AttachmentAddDelegate.
		/// It shares m_ItemEventsCP with every other ItemEvents subscription.
		/// </summary>
		public void add_AttachmentAdd(
			Outlook.ItemEvents_AttachmentAddEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_AttachmentAddDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes the first AttachmentAdd subscription with an equal delegate. If it was the only
		/// ItemEvents helper of any event, the connection point and list are dropped.
		/// </summary>
		public void remove_AttachmentAdd(
			Outlook.ItemEvents_AttachmentAddEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_AttachmentAddDelegate != null
						&& tmp_SinkHelper.m_AttachmentAddDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// Initializes the ItemEvents connection point if needed, then advises a new helper
		/// carrying the handler in m_BeforeCheckNamesDelegate.
		/// </summary>
		public void add_BeforeCheckNames(
			Outlook.ItemEvents_BeforeCheckNamesEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_BeforeCheckNamesDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Checks only m_BeforeCheckNamesDelegate. If helpers for other events remain, the
		/// connection point and list stay in place.
		/// </summary>
		public void remove_BeforeCheckNames(
			Outlook.ItemEvents_BeforeCheckNamesEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_BeforeCheckNamesDelegate != null
						&& tmp_SinkHelper.m_BeforeCheckNamesDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// Write subscription: one Advise and one list entry per call, with the cookie stored
		/// before the handler is attached.
		/// </summary>
		public void add_Write(
			Outlook.ItemEvents_WriteEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_WriteDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Unadvises the oldest Write helper whose delegate equals eventSink. Helpers holding the
		/// same delegate for other events are not affected.
		/// </summary>
		public void remove_Write(
			Outlook.ItemEvents_WriteEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_WriteDelegate != null
						&& tmp_SinkHelper.m_WriteDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// Send subscription, following the same create, Advise, store cookie, store handler,
		/// append sequence as the other ItemEvents adds.
		/// </summary>
		public void add_Send(
			Outlook.ItemEvents_SendEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_SendDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes at most one Send helper per call. Calling it with a delegate that was never
		/// added leaves every field unchanged.
		/// </summary>
		public void remove_Send(
			Outlook.ItemEvents_SendEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_SendDelegate != null
						&& tmp_SinkHelper.m_SendDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// Advises a new helper whose m_ReplyAllDelegate holds the handler. This runs
		/// InitItemEvents first if no ItemEvents subscription exists.
		/// </summary>
		public void add_ReplyAll(
			Outlook.ItemEvents_ReplyAllEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_ReplyAllDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Finds the first ReplyAll helper with an equal delegate and unadvises it with its own
		/// cookie. The list becomes null only when it held exactly that one helper.
		/// </summary>
		public void remove_ReplyAll(
			Outlook.ItemEvents_ReplyAllEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_ReplyAllDelegate != null
						&& tmp_SinkHelper.m_ReplyAllDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// Reply subscription, kept separate from ReplyAll by its own delegate field on a separate
		/// helper.
		/// </summary>
		public void add_Reply(
			Outlook.ItemEvents_ReplyEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_ReplyDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Compares only m_ReplyDelegate, so ReplyAll helpers are never removed here even when they
		/// wrap the same method.
		/// </summary>
		public void remove_Reply(
			Outlook.ItemEvents_ReplyEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_ReplyDelegate != null
						&& tmp_SinkHelper.m_ReplyDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// Read subscription: the handler goes into m_ReadDelegate of a new helper advised on
		/// m_ItemEventsCP.
		/// </summary>
		public void add_Read(
			Outlook.ItemEvents_ReadEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_ReadDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes the first matching Read helper. It leaves the connection point in place while
		/// other ItemEvents helpers remain.
		/// </summary>
		public void remove_Read(
			Outlook.ItemEvents_ReadEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_ReadDelegate != null
						&& tmp_SinkHelper.m_ReadDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// PropertyChange subscription, with one helper and one cookie per call.
		/// </summary>
		public void add_PropertyChange(
			Outlook.ItemEvents_PropertyChangeEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_PropertyChangeDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Undoes one PropertyChange add. Removing the set's last helper nulls both ItemEvents
		/// fields.
		/// </summary>
		public void remove_PropertyChange(
			Outlook.ItemEvents_PropertyChangeEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_PropertyChangeDelegate != null
						&& tmp_SinkHelper.m_PropertyChangeDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// Close subscription, added under the same lock and lazy initialization as every
		/// ItemEvents add.
		/// </summary>
		public void add_Close(
			Outlook.ItemEvents_CloseEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_CloseDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes the oldest Close helper whose delegate equals eventSink and unadvises it using
		/// the cookie stored at add time.
		/// </summary>
		public void remove_Close(
			Outlook.ItemEvents_CloseEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_CloseDelegate != null
						&& tmp_SinkHelper.m_CloseDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// Forward subscription: a new helper with the handler in m_ForwardDelegate, appended after
		/// Advise succeeds.
		/// </summary>
		public void add_Forward(
			Outlook.ItemEvents_ForwardEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_ForwardDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Matches only on m_ForwardDelegate. With no ItemEvents helpers at all, the count is 0 and
		/// nothing happens.
		/// </summary>
		public void remove_Forward(
			Outlook.ItemEvents_ForwardEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_ForwardDelegate != null
						&& tmp_SinkHelper.m_ForwardDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// CustomPropertyChange subscription, advised on the shared ItemEvents connection point.
		/// </summary>
		public void add_CustomPropertyChange(
			Outlook.ItemEvents_CustomPropertyChangeEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_CustomPropertyChangeDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes one CustomPropertyChange helper. The reset to null happens only when the count
		/// before removal was 1.
		/// </summary>
		public void remove_CustomPropertyChange(
			Outlook.ItemEvents_CustomPropertyChangeEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_CustomPropertyChangeDelegate != null
						&& tmp_SinkHelper.m_CustomPropertyChangeDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// CustomAction subscription: one helper per call, so repeated adds of one delegate need as
		/// many removes.
		/// </summary>
		public void add_CustomAction(
			Outlook.ItemEvents_CustomActionEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_CustomActionDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Finds and unadvises the first CustomAction helper with an equal delegate, then stops
		/// scanning.
		/// </summary>
		public void remove_CustomAction(
			Outlook.ItemEvents_CustomActionEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_CustomActionDelegate != null
						&& tmp_SinkHelper.m_CustomActionDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// Open subscription, the last ItemEvents accessor, following the same sequence as
		/// add_BeforeAttachmentSave.
		/// </summary>
		public void add_Open(
			Outlook.ItemEvents_OpenEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEventsCP == null)
					InitItemEvents();

				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEventsCP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_OpenDelegate = eventSink;

				m_aItemEventsHelpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes the first Open helper with an equal delegate. The last removal nulls
		/// m_ItemEventsCP and the list, so a later add looks the connection point up again.
		/// </summary>
		public void remove_Open(
			Outlook.ItemEvents_OpenEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEventsHelpers == null ? 0 : m_aItemEventsHelpers.Count;
				Outlook.ItemEvents_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
					if( tmp_SinkHelper.m_OpenDelegate != null
						&& tmp_SinkHelper.m_OpenDelegate.Equals(eventSink))
					{
						m_aItemEventsHelpers.RemoveAt(i);
						m_ItemEventsCP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
						{
							m_ItemEventsCP = null;
							m_aItemEventsHelpers = null;
						}

						break;
					}
				}
			}
		}
		#endregion ItemEvents Event Support

		/// <summary>
		/// Counterpart of InitItemEvents for the ItemEvents_10 set. It performs the same lookup on
		/// this object with a different identifier and fills m_ItemEvents_10CP and a new
		/// m_aItemEvents_10Helpers. The two sets never share a connection point or list.
		/// </summary>
		private void InitItemEvents_10()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pConnPoint = null;
			System.Runtime.InteropServices.UCOMIConnectionPointContainer pConnPointContainer 
				= (System.Runtime.InteropServices.UCOMIConnectionPointContainer)this;
			// A different fixed 16-byte identifier, so FindConnectionPoint returns a connection
			// point separate from the ItemEvents one.
			System.Guid tmp_guid 
				= new System.Guid
				(new byte[] {43, 48, 6, 0, 0, 0, 0, 0, 192, 0, 0, 0, 0, 0, 0, 70});
			// A lookup that throws leaves m_ItemEvents_10CP null, so the next ItemEvents_10 add
			// tries again.
			pConnPointContainer.FindConnectionPoint(ref tmp_guid, out pConnPoint);
			m_ItemEvents_10CP = pConnPoint;
			// Starts an empty list each time the set is initialized or re-initialized.
			m_aItemEvents_10Helpers = new System.Collections.ArrayList();
		}

		#region ItemEvents_10 Event Support
		/// <summary>
		/// BeforeDelete exists only in the ItemEvents_10 set, so it keeps its plain name. It
		/// follows the same create, Advise, store cookie, store handler, append sequence as the
		/// ItemEvents accessors, but on m_ItemEvents_10CP.
		/// </summary>
		public void add_BeforeDelete(
			Outlook.ItemEvents_10_BeforeDeleteEventHandler eventSink)
		{
			lock(this)
			{
				// Checks the ItemEvents_10 connection point, not the ItemEvents one, because each
				// set initializes independently.
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				// Advises on the ItemEvents_10 connection point. If this throws, the helper list
				// stays unchanged.
				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_BeforeDeleteDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Scans only m_aItemEvents_10Helpers. Removing the last ItemEvents_10 helper resets only
		/// the ItemEvents_10 fields, and any ItemEvents subscriptions stay connected.
		/// </summary>
		public void remove_BeforeDelete(
			Outlook.ItemEvents_10_BeforeDeleteEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_BeforeDeleteDelegate != null
						&& tmp_SinkHelper.m_BeforeDeleteDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						// A before-removal count of 1 means this set is now empty. The ItemEvents
						// fields are not touched.
						if (iCnt == 1)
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
		/// Carries a prefix because add_BeforeAttachmentSave already names the ItemEvents
		/// subscription. This one advises on the ItemEvents_10 connection point, so its handler
		/// must be removed with remove_ItemEvents_10_BeforeAttachmentSave. The unprefixed remove
		/// scans the other list.
		/// </summary>
		public void add_ItemEvents_10_BeforeAttachmentSave(
			Outlook.ItemEvents_10_BeforeAttachmentSaveEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_BeforeAttachmentSaveDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Finds the handler only in the ItemEvents_10 list. A handler added through
		/// add_BeforeAttachmentSave is not found here.
		/// </summary>
		public void remove_ItemEvents_10_BeforeAttachmentSave(
			Outlook.ItemEvents_10_BeforeAttachmentSaveEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_BeforeAttachmentSaveDelegate != null
						&& tmp_SinkHelper.m_BeforeAttachmentSaveDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 AttachmentRead subscription, separate from the unprefixed
		/// add_AttachmentRead and its list.
		/// </summary>
		public void add_ItemEvents_10_AttachmentRead(
			Outlook.ItemEvents_10_AttachmentReadEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_AttachmentReadDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes the first ItemEvents_10 helper whose AttachmentRead delegate equals eventSink.
		/// </summary>
		public void remove_ItemEvents_10_AttachmentRead(
			Outlook.ItemEvents_10_AttachmentReadEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_AttachmentReadDelegate != null
						&& tmp_SinkHelper.m_AttachmentReadDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 AttachmentAdd subscription: one helper and one cookie on m_ItemEvents_10CP
		/// per call.
		/// </summary>
		public void add_ItemEvents_10_AttachmentAdd(
			Outlook.ItemEvents_10_AttachmentAddEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_AttachmentAddDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Undoes one ItemEvents_10 AttachmentAdd. If this empties the set, both of its fields
		/// become null.
		/// </summary>
		public void remove_ItemEvents_10_AttachmentAdd(
			Outlook.ItemEvents_10_AttachmentAddEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_AttachmentAddDelegate != null
						&& tmp_SinkHelper.m_AttachmentAddDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 BeforeCheckNames subscription, initializing the set first if needed.
		/// </summary>
		public void add_ItemEvents_10_BeforeCheckNames(
			Outlook.ItemEvents_10_BeforeCheckNamesEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_BeforeCheckNamesDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Compares only m_BeforeCheckNamesDelegate of ItemEvents_10 helpers and stops at the first
		/// match.
		/// </summary>
		public void remove_ItemEvents_10_BeforeCheckNames(
			Outlook.ItemEvents_10_BeforeCheckNamesEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_BeforeCheckNamesDelegate != null
						&& tmp_SinkHelper.m_BeforeCheckNamesDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 Write subscription, with the cookie stored on the helper before the
		/// handler is assigned.
		/// </summary>
		public void add_ItemEvents_10_Write(
			Outlook.ItemEvents_10_WriteEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_WriteDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes one ItemEvents_10 Write helper. It does nothing when the set has no helpers.
		/// </summary>
		public void remove_ItemEvents_10_Write(
			Outlook.ItemEvents_10_WriteEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_WriteDelegate != null
						&& tmp_SinkHelper.m_WriteDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 Send subscription, independent of add_Send.
		/// </summary>
		public void add_ItemEvents_10_Send(
			Outlook.ItemEvents_10_SendEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_SendDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Unadvises the oldest ItemEvents_10 Send helper with an equal delegate.
		/// </summary>
		public void remove_ItemEvents_10_Send(
			Outlook.ItemEvents_10_SendEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_SendDelegate != null
						&& tmp_SinkHelper.m_SendDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 ReplyAll subscription through its own helper.
		/// </summary>
		public void add_ItemEvents_10_ReplyAll(
			Outlook.ItemEvents_10_ReplyAllEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_ReplyAllDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes at most one ItemEvents_10 ReplyAll helper per call.
		/// </summary>
		public void remove_ItemEvents_10_ReplyAll(
			Outlook.ItemEvents_10_ReplyAllEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_ReplyAllDelegate != null
						&& tmp_SinkHelper.m_ReplyAllDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 Reply subscription, distinct from ReplyAll by its delegate field.
		/// </summary>
		public void add_ItemEvents_10_Reply(
			Outlook.ItemEvents_10_ReplyEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_ReplyDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Compares only m_ReplyDelegate, so ReplyAll helpers in the same list are skipped.
		/// </summary>
		public void remove_ItemEvents_10_Reply(
			Outlook.ItemEvents_10_ReplyEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_ReplyDelegate != null
						&& tmp_SinkHelper.m_ReplyDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 Read subscription on m_ItemEvents_10CP.
		/// </summary>
		public void add_ItemEvents_10_Read(
			Outlook.ItemEvents_10_ReadEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_ReadDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes the first matching ItemEvents_10 Read helper and keeps the set initialized while
		/// others remain.
		/// </summary>
		public void remove_ItemEvents_10_Read(
			Outlook.ItemEvents_10_ReadEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_ReadDelegate != null
						&& tmp_SinkHelper.m_ReadDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 PropertyChange subscription, one helper per call.
		/// </summary>
		public void add_ItemEvents_10_PropertyChange(
			Outlook.ItemEvents_10_PropertyChangeEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_PropertyChangeDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Undoes one ItemEvents_10 PropertyChange add, using the stored cookie for Unadvise.
		/// </summary>
		public void remove_ItemEvents_10_PropertyChange(
			Outlook.ItemEvents_10_PropertyChangeEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_PropertyChangeDelegate != null
						&& tmp_SinkHelper.m_PropertyChangeDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 Close subscription under the same lock as every accessor.
		/// </summary>
		public void add_ItemEvents_10_Close(
			Outlook.ItemEvents_10_CloseEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_CloseDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes the oldest ItemEvents_10 Close helper whose delegate equals eventSink.
		/// </summary>
		public void remove_ItemEvents_10_Close(
			Outlook.ItemEvents_10_CloseEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_CloseDelegate != null
						&& tmp_SinkHelper.m_CloseDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 Forward subscription through a newly advised helper.
		/// </summary>
		public void add_ItemEvents_10_Forward(
			Outlook.ItemEvents_10_ForwardEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_ForwardDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes one ItemEvents_10 Forward helper. The count is 0 when the list is null, so the
		/// loop is skipped.
		/// </summary>
		public void remove_ItemEvents_10_Forward(
			Outlook.ItemEvents_10_ForwardEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_ForwardDelegate != null
						&& tmp_SinkHelper.m_ForwardDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 CustomPropertyChange subscription on the ItemEvents_10 connection point.
		/// </summary>
		public void add_ItemEvents_10_CustomPropertyChange(
			Outlook.ItemEvents_10_CustomPropertyChangeEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_CustomPropertyChangeDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes the first ItemEvents_10 CustomPropertyChange helper with an equal delegate.
		/// </summary>
		public void remove_ItemEvents_10_CustomPropertyChange(
			Outlook.ItemEvents_10_CustomPropertyChangeEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_CustomPropertyChangeDelegate != null
						&& tmp_SinkHelper.m_CustomPropertyChangeDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 CustomAction subscription; adding the same delegate twice creates two
		/// connections.
		/// </summary>
		public void add_ItemEvents_10_CustomAction(
			Outlook.ItemEvents_10_CustomActionEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_CustomActionDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes one ItemEvents_10 CustomAction helper per call, so duplicates need repeated
		/// calls.
		/// </summary>
		public void remove_ItemEvents_10_CustomAction(
			Outlook.ItemEvents_10_CustomActionEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_CustomActionDelegate != null
						&& tmp_SinkHelper.m_CustomActionDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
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
		/// ItemEvents_10 Open subscription, the last accessor of this set.
		/// </summary>
		public void add_ItemEvents_10_Open(
			Outlook.ItemEvents_10_OpenEventHandler eventSink)
		{
			lock(this)
			{
				if (m_ItemEvents_10CP == null)
					InitItemEvents_10();

				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				tmp_SinkHelper = new Outlook.ItemEvents_10_SinkHelper();
				int tmp_pdwCookie;

				m_ItemEvents_10CP.Advise(tmp_SinkHelper, out tmp_pdwCookie);

				tmp_SinkHelper.m_dwCookie = tmp_pdwCookie;
				tmp_SinkHelper.m_OpenDelegate = eventSink;

				m_aItemEvents_10Helpers.Add(tmp_SinkHelper);
			}
		}	
	
		/// <summary>
		/// Removes the first ItemEvents_10 Open helper. If it was the set's only helper, both
		/// ItemEvents_10 fields become null and the next add re-runs InitItemEvents_10.
		/// </summary>
		public void remove_ItemEvents_10_Open(
			Outlook.ItemEvents_10_OpenEventHandler eventSink)
		{
			lock(this)
			{
				System.Int32 iCnt = m_aItemEvents_10Helpers == null ? 0 : m_aItemEvents_10Helpers.Count;
				Outlook.ItemEvents_10_SinkHelper tmp_SinkHelper;
				for(System.Int32 i=0;i<iCnt;i++)
				{
					tmp_SinkHelper 
						= (Outlook.ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
					if( tmp_SinkHelper.m_OpenDelegate != null
						&& tmp_SinkHelper.m_OpenDelegate.Equals(eventSink))
					{
						m_aItemEvents_10Helpers.RemoveAt(i);
						m_ItemEvents_10CP.Unadvise(tmp_SinkHelper.m_dwCookie);

						if (iCnt == 1)
						{
							m_ItemEvents_10CP = null;
							m_aItemEvents_10Helpers = null;
						}

						break;
					}
				}
			}
		}
		#endregion ItemEvents_10 Event Support

		/// <summary>
		/// Internal, so only this assembly can call new DocumentItem(). All four event fields start
		/// null, so the first add of each set runs its Init method.
		/// </summary>
		internal DocumentItem()
		{
		}

		/// <summary>
		/// Tells the garbage collector not to run a finalizer for this instance. It does not
		/// unadvise helpers or clear the lists, so subscriptions last until their remove_ methods
		/// run.
		/// </summary>
		public virtual void Dispose()
		{
			System.GC.SuppressFinalize(this);
		}
	}
	#endregion Outlook Event Classes
}

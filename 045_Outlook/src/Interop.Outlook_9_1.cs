/*
 * Wraps Outlook COM objects so .NET code can handle their events through delegates, and declares
 * the COM interfaces, delegate types and base classes those wrappers build on. For each source
 * interface, a wrapper keeps two fields: a connection point it looks up on first use, and a list
 * of sink helpers. Adding a handler creates a new sink, advises it on the connection point, stores
 * the returned cookie in the sink and appends the sink to the list. When the source raises an
 * event, it calls the matching method on the advised sinks, and a sink forwards the call only if
 * its delegate for that event is set. Removing a handler unadvises the first sink whose delegate
 * equals it, and clears both fields once the last sink is gone, so the next add starts over; every
 * add and remove path locks on the wrapper instance.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Office;

namespace Outlook
{

	/// <summary>
	/// [ SINK HELPER FOR EVENT InspectorEvents ]
	///  Inspector Events
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute (System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class InspectorEvents_SinkHelper : InspectorEvents
	{
		/// <summary>
		/// Set by Inspector.add_Close. A sink created for Deactivate or Activate leaves this null,
		/// which is how one sink class serves three events but forwards only one of them.
		/// </summary>
		public InspectorEvents_CloseEventHandler m_CloseDelegate;

		/// <summary>
		/// Handler passed to Inspector.add_Deactivate; remove_Deactivate finds this sink again by
		/// comparing this value with Equals.
		/// </summary>
		public InspectorEvents_DeactivateEventHandler m_DeactivateDelegate;

		/// <summary>
		/// Handler passed to Inspector.add_Activate. The field is public so the Inspector wrapper
		/// can set and compare it directly.
		/// </summary>
		public InspectorEvents_ActivateEventHandler m_ActivateDelegate;

		/// <summary>
		/// Cookie returned by the connection point's Advise and written here right after that call
		/// returns; the matching remove_ method passes it to Unadvise to detach this sink and no
		/// other.
		/// </summary>
		public int m_dwCookie;

		/// <summary>
		/// Called by the COM source on every advised InspectorEvents sink when the Close event
		/// fires; a user handler runs only on the sink that add_Close built.
		/// </summary>
		public void Close ()
		{
			if (m_CloseDelegate != null)
			{
				// The handler runs synchronously inside the COM callback, and any exception it
				// throws leaves this method back through the interop call.
				m_CloseDelegate ();
				return ;
			}
		}

		/// <summary>
		/// Reaches every advised sink on Deactivate; sinks built for Close or Activate drop the
		/// call because their Deactivate field is null.
		/// </summary>
		public void Deactivate ()
		{
			if (m_DeactivateDelegate != null)
			{
				m_DeactivateDelegate ();
				return ;
			}
		}

		/// <summary>
		/// Same forwarding rule for Activate: a null field means this sink was advised for another
		/// event, so nothing runs.
		/// </summary>
		public void Activate ()
		{
			if (m_ActivateDelegate != null)
			{
				m_ActivateDelegate ();
				return ;
			}
		}

		//	Constructor
		internal InspectorEvents_SinkHelper ()
		{
			// Only restates the runtime's zero and null defaults; after construction, the add_
			// method that made the sink fills in the cookie and exactly one delegate.
			m_dwCookie = 0;
			m_CloseDelegate = null;
			m_DeactivateDelegate = null;
			m_ActivateDelegate = null;
		}
	}


	/// <summary>
	/// [ SINK HELPER FOR EVENT InspectorEvents_10 ]
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute (System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class InspectorEvents_10_SinkHelper : InspectorEvents_10
	{
		/// <summary>
		/// Handler from Inspector.add_BeforeSize. Unlike the InspectorEvents fields, the _10
		/// delegate types return int, and the sink hands that value back as the HRESULT of the COM
		/// call.
		/// </summary>
		public InspectorEvents_10_BeforeSizeEventHandler m_BeforeSizeDelegate;

		/// <summary>
		/// Handler from add_BeforeMove; it is null on sinks advised for any other
		/// InspectorEvents_10 event.
		/// </summary>
		public InspectorEvents_10_BeforeMoveEventHandler m_BeforeMoveDelegate;

		/// <summary>
		/// Handler from add_BeforeMinimize. The handler receives the interface's Cancel flag by
		/// reference, so a value it writes goes back to the COM caller.
		/// </summary>
		public InspectorEvents_10_BeforeMinimizeEventHandler m_BeforeMinimizeDelegate;

		/// <summary>
		/// Handler from add_BeforeMaximize; remove_BeforeMaximize matches against this field with
		/// Equals.
		/// </summary>
		public InspectorEvents_10_BeforeMaximizeEventHandler m_BeforeMaximizeDelegate;

		/// <summary>
		/// Handler from add_InspectorEvents_10_Close. It is separate from
		/// InspectorEvents_SinkHelper.m_CloseDelegate, whose delegate type returns void instead of
		/// int.
		/// </summary>
		public InspectorEvents_10_CloseEventHandler m_CloseDelegate;

		/// <summary>
		/// Handler from add_InspectorEvents_10_Deactivate. Deactivate below returns its int result
		/// as the HRESULT.
		/// </summary>
		public InspectorEvents_10_DeactivateEventHandler m_DeactivateDelegate;

		/// <summary>
		/// Handler from add_InspectorEvents_10_Activate. Like the other fields here, it is null on
		/// sinks built for a different event.
		/// </summary>
		public InspectorEvents_10_ActivateEventHandler m_ActivateDelegate;

		/// <summary>
		/// Advise cookie for this sink on the InspectorEvents_10 connection point. It is only
		/// meaningful to Unadvise on that same connection point.
		/// </summary>
		public int m_dwCookie;

		/// <summary>
		/// Forwards BeforeSize. Parameter a is the interface's Cancel flag passed by reference, so
		/// a value the handler writes to it reaches the caller. The handler's return value goes
		/// back as the HRESULT.
		/// </summary>
		public int BeforeSize (ref bool a)
		{
			if (m_BeforeSizeDelegate != null)
			{
				return m_BeforeSizeDelegate (ref a);
			}
			// 0 is S_OK, so a sink advised for another event reports success and leaves a as it
			// came in.
			return 0;
		}

		/// <summary>
		/// BeforeMove has the same shape as BeforeSize: it returns the delegate's result, or 0 when
		/// the delegate is null, and Cancel round-trips by reference.
		/// </summary>
		public int BeforeMove (ref bool a)
		{
			if (m_BeforeMoveDelegate != null)
			{
				return m_BeforeMoveDelegate (ref a);
			}
			return 0;
		}

		/// <summary>
		/// BeforeMinimize: the handler sees the current Cancel value in a and may change it before
		/// returning.
		/// </summary>
		public int BeforeMinimize (ref bool a)
		{
			if (m_BeforeMinimizeDelegate != null)
			{
				return m_BeforeMinimizeDelegate (ref a);
			}
			return 0;
		}

		/// <summary>
		/// BeforeMaximize: the same shape; only the sink built by add_BeforeMaximize does any work
		/// here.
		/// </summary>
		public int BeforeMaximize (ref bool a)
		{
			if (m_BeforeMaximizeDelegate != null)
			{
				return m_BeforeMaximizeDelegate (ref a);
			}
			return 0;
		}

		/// <summary>
		/// Close on the _10 interface returns int. The handler's value goes back to the source
		/// unchanged, and how a failure code is treated is up to the COM side.
		/// </summary>
		public int Close ()
		{
			if (m_CloseDelegate != null)
			{
				return m_CloseDelegate ();
			}
			return 0;
		}

		/// <summary>
		/// Deactivate through InspectorEvents_10. It returns the handler's int, or 0 when this sink
		/// carries no Deactivate handler.
		/// </summary>
		public int Deactivate ()
		{
			if (m_DeactivateDelegate != null)
			{
				return m_DeactivateDelegate ();
			}
			return 0;
		}

		/// <summary>
		/// Activate through InspectorEvents_10. Every advised sink receives the call, but only the
		/// one holding m_ActivateDelegate runs a handler.
		/// </summary>
		public int Activate ()
		{
			if (m_ActivateDelegate != null)
			{
				return m_ActivateDelegate ();
			}
			return 0;
		}

		//	Constructor
		internal InspectorEvents_10_SinkHelper ()
		{
			// Resets every field to its default. The add_ method that created the sink then stores
			// the cookie and one delegate.
			m_dwCookie = 0;
			m_BeforeSizeDelegate = null;
			m_BeforeMoveDelegate = null;
			m_BeforeMinimizeDelegate = null;
			m_BeforeMaximizeDelegate = null;
			m_CloseDelegate = null;
			m_DeactivateDelegate = null;
			m_ActivateDelegate = null;
		}
	}


	/// <summary>
	/// Class Inspector
	/// Applies ClassInterface(None) so that no class interface is generated
	/// for the class.
	/// Inherits from __Inspector
	/// Inherits from InspectorEvents_Event and InspectorEvents_10_Event for events
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("00063058-0000-0000-C000-000000000046")]
	[System.Runtime.InteropServices.ClassInterfaceAttribute (System.Runtime.InteropServices.ClassInterfaceType.None)]
	public class Inspector : __Inspector, InspectorEvents_Event, InspectorEvents_10_Event
	{
		/// <summary>
		/// Sinks advised on the InspectorEvents connection point, one per added handler, in add
		/// order. The list is null before the first add and again after the last remove, and the
		/// remove_ methods treat null as an empty list.
		/// </summary>
		private System.Collections.ArrayList m_aInspectorEventsHelpers;

		/// <summary>
		/// Connection point for the InspectorEvents source. The add_ methods test it for null to
		/// decide whether InitInspectorEvents must run first.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_InspectorEventsCP;
	
		/// <summary>
		/// Looks up the InspectorEvents connection point and starts a fresh helper list. It is
		/// called only from add_Close, add_Deactivate and add_Activate, inside the instance lock,
		/// when m_InspectorEventsCP is null.
		/// </summary>
		private void InitInspectorEvents ()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
			// Casting this COM-backed object to the container interface makes the runtime call
			// QueryInterface; if the object does not support that interface, the cast throws
			// InvalidCastException.
			System.Runtime.InteropServices.UCOMIConnectionPointContainer CPC = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) this;
			// IID of the event interface whose connection point is requested.
			System.Guid tmpGUID = new System.Guid ("0006307D-0000-0000-C000-000000000046");
			// FindConnectionPoint throws a COMException when the object has no such connection
			// point. Both fields then stay null, and the next add tries the lookup again.
			CPC.FindConnectionPoint (ref tmpGUID,out tempConnectionPoint);
			m_InspectorEventsCP = tempConnectionPoint;
			// The list is created only after the lookup succeeded, so it is non-null exactly when
			// the connection point is.
			m_aInspectorEventsHelpers = new System.Collections.ArrayList();
		}

		// add and remove delegates

		public void add_Close (InspectorEvents_CloseEventHandler aHandler)
		{
			// Every add_ and remove_ method on this wrapper enters the monitor of this same
			// object, so lazy init, Advise and list updates from different threads never
			// interleave.
			System.Threading.Monitor.Enter (this);
			try
			{
				// This is the first InspectorEvents subscription, or the first since the last sink
				// was removed, so the connection point must be looked up again.
				if (m_InspectorEventsCP == null)
				{
					InitInspectorEvents ();
				}
				InspectorEvents_SinkHelper tempSinkHelper = new InspectorEvents_SinkHelper();
				int aCookie = 0;
				// Advise registers the sink with the COM source and returns the cookie. If it
				// throws, the sink is never stored and there is nothing to undo.
				m_InspectorEventsCP.Advise (tempSinkHelper, out aCookie);
				// The cookie is kept on the sink itself, so remove_Close can call Unadvise without
				// a separate lookup table.
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_CloseDelegate = aHandler;
				// The list holds a managed reference to every advised sink, and remove_ methods
				// search it to find a sink again.
				m_aInspectorEventsHelpers.Add (tempSinkHelper);
			}
			finally
			{
				// Runs even when InitInspectorEvents or Advise throws, so the monitor is not left
				// held.
				System.Threading.Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Undoes one add_Close for the given delegate. A null handler, or one never added, matches
		/// nothing and leaves all state as it was.
		/// </summary>
		public void remove_Close (InspectorEvents_CloseEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				// A null list stands for "no sinks" and gives a count of 0, so the loop body never
				// runs.
				int cnt = (m_aInspectorEventsHelpers == null) ? 0 : m_aInspectorEventsHelpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_SinkHelper tempSinkHelper = (InspectorEvents_SinkHelper) m_aInspectorEventsHelpers[index];
					// Besides skipping sinks built for other events, the null checks mean a null
					// aHandler never matches. Delegate equality compares target and method, so a
					// new delegate made over the same method and object still matches.
					if(tempSinkHelper.m_CloseDelegate != null && aHandler != null && tempSinkHelper.m_CloseDelegate.Equals (aHandler))
					{
						// Removing while indexing works here because the loop breaks right
						// afterwards, so no later index is read.
						m_aInspectorEventsHelpers.RemoveAt (index);
						// Detaches the sink from the COM source using the cookie saved when it was
						// added. If Unadvise throws, the sink has already left the list.
						m_InspectorEventsCP.Unadvise (tempSinkHelper.m_dwCookie);
						// cnt is the count taken before RemoveAt, so cnt == 1 means this call
						// removed the last sink. Nulling the connection point makes the next add
						// call InitInspectorEvents again for a fresh one. A remove call made after
						// this finds no list and does nothing.
						if (cnt == 1)
						{
							m_InspectorEventsCP = null;
							m_aInspectorEventsHelpers = null;
						}
						// Only the first matching sink is removed, so one remove call balances one
						// add call.
						break;
					}
					++index;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}


		/// <summary>
		/// Deactivate subscription. The new sink shares the InspectorEvents connection point and
		/// list with Close and Activate sinks, so all of them count toward the last-sink test in
		/// every remove_ method of this interface.
		/// </summary>
		public void add_Deactivate (InspectorEvents_DeactivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				if (m_InspectorEventsCP == null)
				{
					InitInspectorEvents ();
				}
				InspectorEvents_SinkHelper tempSinkHelper = new InspectorEvents_SinkHelper();
				int aCookie = 0;
				// The cookie written to the sink on the next line is the only link
				// remove_Deactivate has back to this Advise call.
				m_InspectorEventsCP.Advise (tempSinkHelper, out aCookie);
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_DeactivateDelegate = aHandler;
				m_aInspectorEventsHelpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Matches on m_DeactivateDelegate only, so a Close or Activate sink holding the same
		/// delegate object is left alone.
		/// </summary>
		public void remove_Deactivate (InspectorEvents_DeactivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = (m_aInspectorEventsHelpers == null) ? 0 : m_aInspectorEventsHelpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_SinkHelper tempSinkHelper = (InspectorEvents_SinkHelper) m_aInspectorEventsHelpers[index];
					if(tempSinkHelper.m_DeactivateDelegate != null && aHandler != null && tempSinkHelper.m_DeactivateDelegate.Equals (aHandler))
					{
						m_aInspectorEventsHelpers.RemoveAt (index);
						m_InspectorEventsCP.Unadvise (tempSinkHelper.m_dwCookie);
						// cnt counts sinks for all three events on this interface, so the reset
						// happens only when the very last InspectorEvents sink goes, whichever
						// event it served.
						if (cnt == 1)
						{
							m_InspectorEventsCP = null;
							m_aInspectorEventsHelpers = null;
						}
						break;
					}
					++index;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}


		/// <summary>
		/// Activate subscription on the InspectorEvents interface. The handler type takes no
		/// arguments and returns void.
		/// </summary>
		public void add_Activate (InspectorEvents_ActivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				// Lazy init, as in the other InspectorEvents add_ methods; a wrapper that never
				// subscribes never touches the connection point.
				if (m_InspectorEventsCP == null)
				{
					InitInspectorEvents ();
				}
				InspectorEvents_SinkHelper tempSinkHelper = new InspectorEvents_SinkHelper();
				int aCookie = 0;
				m_InspectorEventsCP.Advise (tempSinkHelper, out aCookie);
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_ActivateDelegate = aHandler;
				m_aInspectorEventsHelpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Scans from index 0, so when one delegate was added several times, the earliest-added
		/// sink is the one detached.
		/// </summary>
		public void remove_Activate (InspectorEvents_ActivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = (m_aInspectorEventsHelpers == null) ? 0 : m_aInspectorEventsHelpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_SinkHelper tempSinkHelper = (InspectorEvents_SinkHelper) m_aInspectorEventsHelpers[index];
					if(tempSinkHelper.m_ActivateDelegate != null && aHandler != null && tempSinkHelper.m_ActivateDelegate.Equals (aHandler))
					{
						m_aInspectorEventsHelpers.RemoveAt (index);
						m_InspectorEventsCP.Unadvise (tempSinkHelper.m_dwCookie);
						// After this reset, a later remove_ call finds a null list and returns
						// without calling into COM.
						if (cnt == 1)
						{
							m_InspectorEventsCP = null;
							m_aInspectorEventsHelpers = null;
						}
						break;
					}
					++index;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}


		/// <summary>
		/// First of the InspectorEvents_10 subscriptions. These use m_InspectorEvents_10CP and
		/// m_aInspectorEvents_10Helpers, declared near the end of the class, so the two source
		/// interfaces are advised and torn down independently.
		/// </summary>
		public void add_BeforeSize (InspectorEvents_10_BeforeSizeEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				// Init for the _10 interface is separate: the InspectorEvents connection point may
				// already be set while this one is still null.
				if (m_InspectorEvents_10CP == null)
				{
					InitInspectorEvents_10 ();
				}
				InspectorEvents_10_SinkHelper tempSinkHelper = new InspectorEvents_10_SinkHelper();
				int aCookie = 0;
				// Advise on the _10 connection point. The cookie it returns is valid only for
				// Unadvise on this same connection point.
				m_InspectorEvents_10CP.Advise (tempSinkHelper, out aCookie);
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_BeforeSizeDelegate = aHandler;
				m_aInspectorEvents_10Helpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Searches only the _10 helper list. Handlers added through add_Close and its siblings
		/// live in the other list and are never reached here.
		/// </summary>
		public void remove_BeforeSize (InspectorEvents_10_BeforeSizeEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = (m_aInspectorEvents_10Helpers == null) ? 0 : m_aInspectorEvents_10Helpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_10_SinkHelper tempSinkHelper = (InspectorEvents_10_SinkHelper) m_aInspectorEvents_10Helpers[index];
					if(tempSinkHelper.m_BeforeSizeDelegate != null && aHandler != null && tempSinkHelper.m_BeforeSizeDelegate.Equals (aHandler))
					{
						m_aInspectorEvents_10Helpers.RemoveAt (index);
						m_InspectorEvents_10CP.Unadvise (tempSinkHelper.m_dwCookie);
						// Clears only the _10 pair; the InspectorEvents pair keeps its own sinks
						// and connection point.
						if (cnt == 1)
						{
							m_InspectorEvents_10CP = null;
							m_aInspectorEvents_10Helpers = null;
						}
						break;
					}
					++index;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}


		/// <summary>
		/// Subscribes a BeforeMove handler. Its int result becomes the HRESULT the sink returns to
		/// the COM source.
		/// </summary>
		public void add_BeforeMove (InspectorEvents_10_BeforeMoveEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				if (m_InspectorEvents_10CP == null)
				{
					InitInspectorEvents_10 ();
				}
				InspectorEvents_10_SinkHelper tempSinkHelper = new InspectorEvents_10_SinkHelper();
				int aCookie = 0;
				m_InspectorEvents_10CP.Advise (tempSinkHelper, out aCookie);
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_BeforeMoveDelegate = aHandler;
				m_aInspectorEvents_10Helpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Returns without any effect when the list is null or no sink holds an equal BeforeMove
		/// delegate.
		/// </summary>
		public void remove_BeforeMove (InspectorEvents_10_BeforeMoveEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = (m_aInspectorEvents_10Helpers == null) ? 0 : m_aInspectorEvents_10Helpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_10_SinkHelper tempSinkHelper = (InspectorEvents_10_SinkHelper) m_aInspectorEvents_10Helpers[index];
					if(tempSinkHelper.m_BeforeMoveDelegate != null && aHandler != null && tempSinkHelper.m_BeforeMoveDelegate.Equals (aHandler))
					{
						m_aInspectorEvents_10Helpers.RemoveAt (index);
						m_InspectorEvents_10CP.Unadvise (tempSinkHelper.m_dwCookie);
						if (cnt == 1)
						{
							m_InspectorEvents_10CP = null;
							m_aInspectorEvents_10Helpers = null;
						}
						break;
					}
					++index;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}


		/// <summary>
		/// BeforeMinimize subscription. Like every add_ method here, it leaves the new sink's other
		/// delegate fields null.
		/// </summary>
		public void add_BeforeMinimize (InspectorEvents_10_BeforeMinimizeEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				if (m_InspectorEvents_10CP == null)
				{
					InitInspectorEvents_10 ();
				}
				InspectorEvents_10_SinkHelper tempSinkHelper = new InspectorEvents_10_SinkHelper();
				int aCookie = 0;
				m_InspectorEvents_10CP.Advise (tempSinkHelper, out aCookie);
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_BeforeMinimizeDelegate = aHandler;
				m_aInspectorEvents_10Helpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unadvises the first sink holding an equal BeforeMinimize delegate; sinks for other _10
		/// events stay advised.
		/// </summary>
		public void remove_BeforeMinimize (InspectorEvents_10_BeforeMinimizeEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = (m_aInspectorEvents_10Helpers == null) ? 0 : m_aInspectorEvents_10Helpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_10_SinkHelper tempSinkHelper = (InspectorEvents_10_SinkHelper) m_aInspectorEvents_10Helpers[index];
					if(tempSinkHelper.m_BeforeMinimizeDelegate != null && aHandler != null && tempSinkHelper.m_BeforeMinimizeDelegate.Equals (aHandler))
					{
						m_aInspectorEvents_10Helpers.RemoveAt (index);
						// Unadvise must come before the reset below, because this call still needs
						// the connection point reference that the reset sets to null.
						m_InspectorEvents_10CP.Unadvise (tempSinkHelper.m_dwCookie);
						if (cnt == 1)
						{
							m_InspectorEvents_10CP = null;
							m_aInspectorEvents_10Helpers = null;
						}
						break;
					}
					++index;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}


		/// <summary>
		/// BeforeMaximize subscription. A handler may set its by-ref Cancel flag, and the sink
		/// passes that value straight back.
		/// </summary>
		public void add_BeforeMaximize (InspectorEvents_10_BeforeMaximizeEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				if (m_InspectorEvents_10CP == null)
				{
					InitInspectorEvents_10 ();
				}
				InspectorEvents_10_SinkHelper tempSinkHelper = new InspectorEvents_10_SinkHelper();
				int aCookie = 0;
				m_InspectorEvents_10CP.Advise (tempSinkHelper, out aCookie);
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_BeforeMaximizeDelegate = aHandler;
				m_aInspectorEvents_10Helpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Counterpart of add_BeforeMaximize. Because the loop compares with Equals, removing a
		/// delegate built again from the same method and target also works.
		/// </summary>
		public void remove_BeforeMaximize (InspectorEvents_10_BeforeMaximizeEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = (m_aInspectorEvents_10Helpers == null) ? 0 : m_aInspectorEvents_10Helpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_10_SinkHelper tempSinkHelper = (InspectorEvents_10_SinkHelper) m_aInspectorEvents_10Helpers[index];
					if(tempSinkHelper.m_BeforeMaximizeDelegate != null && aHandler != null && tempSinkHelper.m_BeforeMaximizeDelegate.Equals (aHandler))
					{
						m_aInspectorEvents_10Helpers.RemoveAt (index);
						m_InspectorEvents_10CP.Unadvise (tempSinkHelper.m_dwCookie);
						if (cnt == 1)
						{
							m_InspectorEvents_10CP = null;
							m_aInspectorEvents_10Helpers = null;
						}
						break;
					}
					++index;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}


		/// <summary>
		/// Prefixed so it does not clash with add_Close, which takes the void-returning
		/// InspectorEvents delegate and uses the other connection point.
		/// </summary>
		public void add_InspectorEvents_10_Close (InspectorEvents_10_CloseEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				if (m_InspectorEvents_10CP == null)
				{
					InitInspectorEvents_10 ();
				}
				InspectorEvents_10_SinkHelper tempSinkHelper = new InspectorEvents_10_SinkHelper();
				int aCookie = 0;
				m_InspectorEvents_10CP.Advise (tempSinkHelper, out aCookie);
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_CloseDelegate = aHandler;
				m_aInspectorEvents_10Helpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Counterpart of add_InspectorEvents_10_Close; it checks m_CloseDelegate on _10 sinks
		/// only.
		/// </summary>
		public void remove_InspectorEvents_10_Close (InspectorEvents_10_CloseEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = (m_aInspectorEvents_10Helpers == null) ? 0 : m_aInspectorEvents_10Helpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_10_SinkHelper tempSinkHelper = (InspectorEvents_10_SinkHelper) m_aInspectorEvents_10Helpers[index];
					if(tempSinkHelper.m_CloseDelegate != null && aHandler != null && tempSinkHelper.m_CloseDelegate.Equals (aHandler))
					{
						m_aInspectorEvents_10Helpers.RemoveAt (index);
						m_InspectorEvents_10CP.Unadvise (tempSinkHelper.m_dwCookie);
						if (cnt == 1)
						{
							m_InspectorEvents_10CP = null;
							m_aInspectorEvents_10Helpers = null;
						}
						break;
					}
					++index;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}


		/// <summary>
		/// Deactivate through the _10 interface. A caller may subscribe through both this method
		/// and add_Deactivate, and each path keeps its own sink and cookie.
		/// </summary>
		public void add_InspectorEvents_10_Deactivate (InspectorEvents_10_DeactivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				if (m_InspectorEvents_10CP == null)
				{
					InitInspectorEvents_10 ();
				}
				InspectorEvents_10_SinkHelper tempSinkHelper = new InspectorEvents_10_SinkHelper();
				int aCookie = 0;
				m_InspectorEvents_10CP.Advise (tempSinkHelper, out aCookie);
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_DeactivateDelegate = aHandler;
				m_aInspectorEvents_10Helpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Removes one _10 Deactivate sink. A sink added by add_Deactivate is in the other list and
		/// is not affected.
		/// </summary>
		public void remove_InspectorEvents_10_Deactivate (InspectorEvents_10_DeactivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = (m_aInspectorEvents_10Helpers == null) ? 0 : m_aInspectorEvents_10Helpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_10_SinkHelper tempSinkHelper = (InspectorEvents_10_SinkHelper) m_aInspectorEvents_10Helpers[index];
					if(tempSinkHelper.m_DeactivateDelegate != null && aHandler != null && tempSinkHelper.m_DeactivateDelegate.Equals (aHandler))
					{
						m_aInspectorEvents_10Helpers.RemoveAt (index);
						m_InspectorEvents_10CP.Unadvise (tempSinkHelper.m_dwCookie);
						if (cnt == 1)
						{
							m_InspectorEvents_10CP = null;
							m_aInspectorEvents_10Helpers = null;
						}
						break;
					}
					++index;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}


		/// <summary>
		/// Activate through the _10 interface. The delegate returns int, which the sink passes back
		/// as the HRESULT.
		/// </summary>
		public void add_InspectorEvents_10_Activate (InspectorEvents_10_ActivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				if (m_InspectorEvents_10CP == null)
				{
					InitInspectorEvents_10 ();
				}
				InspectorEvents_10_SinkHelper tempSinkHelper = new InspectorEvents_10_SinkHelper();
				int aCookie = 0;
				m_InspectorEvents_10CP.Advise (tempSinkHelper, out aCookie);
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_ActivateDelegate = aHandler;
				m_aInspectorEvents_10Helpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Counterpart of add_InspectorEvents_10_Activate, matching on m_ActivateDelegate in the
		/// _10 list.
		/// </summary>
		public void remove_InspectorEvents_10_Activate (InspectorEvents_10_ActivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = (m_aInspectorEvents_10Helpers == null) ? 0 : m_aInspectorEvents_10Helpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_10_SinkHelper tempSinkHelper = (InspectorEvents_10_SinkHelper) m_aInspectorEvents_10Helpers[index];
					if(tempSinkHelper.m_ActivateDelegate != null && aHandler != null && tempSinkHelper.m_ActivateDelegate.Equals (aHandler))
					{
						m_aInspectorEvents_10Helpers.RemoveAt (index);
						m_InspectorEvents_10CP.Unadvise (tempSinkHelper.m_dwCookie);
						// cnt was read before RemoveAt, so 1 means the list is now empty.
						if (cnt == 1)
						{
							m_InspectorEvents_10CP = null;
							m_aInspectorEvents_10Helpers = null;
						}
						break;
					}
					++index;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}


		/// <summary>
		/// Internal, so code outside this assembly cannot create an Inspector directly.
		/// </summary>
		internal Inspector ()
		{
		}

		/// <summary>
		/// Dispose calls Finalize (through reflection, as C# allows no direct call) and then stops
		/// the GC from calling it again, so the finalizer body runs only once.
		/// </summary>
		public virtual void Dispose ()
		{
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			System.GC.SuppressFinalize (this);
		}

		/// <summary>
		/// This list is only non-null while at least one InspectorEvents_10 sink is advised. The
		/// remove_ methods for this interface take a null list as empty.
		/// </summary>
		private System.Collections.ArrayList m_aInspectorEvents_10Helpers;

		/// <summary>
		/// Connection point for the InspectorEvents_10 source. It is null until the first _10 add
		/// and again after the last _10 remove.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_InspectorEvents_10CP;
	
		/// <summary>
		/// Counterpart of InitInspectorEvents for the _10 interface, run from the _10 add_ methods
		/// under the instance lock.
		/// </summary>
		private void InitInspectorEvents_10 ()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
			System.Runtime.InteropServices.UCOMIConnectionPointContainer CPC = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) this;
			// Same GUID string as the Guid attribute on the InspectorEvents_10 interface declared
			// later in this file, so the lookup targets that interface's connection point.
			System.Guid tmpGUID = new System.Guid ("0006302A-0000-0000-C000-000000000046");
			CPC.FindConnectionPoint (ref tmpGUID,out tempConnectionPoint);
			m_InspectorEvents_10CP = tempConnectionPoint;
			// Creates a new, empty list; a _10 list dropped earlier by a last-sink removal is not
			// reused.
			m_aInspectorEvents_10Helpers = new System.Collections.ArrayList();
		}
	}


	/// <summary>
	/// [ SINK HELPER FOR EVENT ItemEvents ]
	///  Item Events Interface
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute (System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class ItemEvents_SinkHelper : ItemEvents
	{
		/// <summary>
		/// Set only on sinks created by a BeforeAttachmentSave add accessor. Every delegate field
		/// in this class follows the same one-delegate-per-sink rule, and both AppointmentItem and
		/// PostItem create these sinks.
		/// </summary>
		public ItemEvents_BeforeAttachmentSaveEventHandler m_BeforeAttachmentSaveDelegate;

		/// <summary>
		/// Handler for AttachmentRead; it receives the Attachment the COM source passes.
		/// </summary>
		public ItemEvents_AttachmentReadEventHandler m_AttachmentReadDelegate;

		/// <summary>
		/// Handler for AttachmentAdd; the Attachment argument is passed on as received, without
		/// checks.
		/// </summary>
		public ItemEvents_AttachmentAddEventHandler m_AttachmentAddDelegate;

		/// <summary>
		/// Handler for BeforeCheckNames, which takes only the by-ref Cancel flag.
		/// </summary>
		public ItemEvents_BeforeCheckNamesEventHandler m_BeforeCheckNamesDelegate;

		/// <summary>
		/// Handler for Write, which takes a by-ref Cancel flag.
		/// </summary>
		public ItemEvents_WriteEventHandler m_WriteDelegate;

		/// <summary>
		/// Handler for Send, which takes a by-ref Cancel flag.
		/// </summary>
		public ItemEvents_SendEventHandler m_SendDelegate;

		/// <summary>
		/// Handler for ReplyAll: the response object plus a by-ref Cancel flag.
		/// </summary>
		public ItemEvents_ReplyAllEventHandler m_ReplyAllDelegate;

		/// <summary>
		/// Handler for Reply, with the same shape as ReplyAll.
		/// </summary>
		public ItemEvents_ReplyEventHandler m_ReplyDelegate;

		/// <summary>
		/// Handler for Read, which takes no arguments.
		/// </summary>
		public ItemEvents_ReadEventHandler m_ReadDelegate;

		/// <summary>
		/// Handler for PropertyChange; it receives the property name as a string.
		/// </summary>
		public ItemEvents_PropertyChangeEventHandler m_PropertyChangeDelegate;

		/// <summary>
		/// Handler for Close. Unlike the InspectorEvents Close, this one takes a by-ref Cancel
		/// flag.
		/// </summary>
		public ItemEvents_CloseEventHandler m_CloseDelegate;

		/// <summary>
		/// Handler for Forward: the forward item and a by-ref Cancel flag.
		/// </summary>
		public ItemEvents_ForwardEventHandler m_ForwardDelegate;

		/// <summary>
		/// Handler for CustomPropertyChange; it receives a name string.
		/// </summary>
		public ItemEvents_CustomPropertyChangeEventHandler m_CustomPropertyChangeDelegate;

		/// <summary>
		/// Handler for CustomAction, the only handler in this class with three arguments.
		/// </summary>
		public ItemEvents_CustomActionEventHandler m_CustomActionDelegate;

		/// <summary>
		/// Handler for Open, which takes a by-ref Cancel flag.
		/// </summary>
		public ItemEvents_OpenEventHandler m_OpenDelegate;

		/// <summary>
		/// Advise cookie on the ItemEvents connection point of whichever wrapper created this sink.
		/// </summary>
		public int m_dwCookie;

		/// <summary>
		/// Forwards BeforeAttachmentSave. Parameter b is passed by reference, so a value the
		/// handler writes to it goes back to the COM caller. ItemEvents methods return void, so
		/// nothing else is reported.
		/// </summary>
		public void BeforeAttachmentSave(Attachment a, ref bool b)
		{
			if (m_BeforeAttachmentSaveDelegate != null)
			{
				this.m_BeforeAttachmentSaveDelegate(a, ref b);
				return ;
			}
		}

		/// <summary>
		/// AttachmentRead: passes the attachment straight to the handler.
		/// </summary>
		public void AttachmentRead(Attachment a)
		{
			if (this.m_AttachmentReadDelegate != null)
			{
				this.m_AttachmentReadDelegate(a);
				return ;
			}
		}

		/// <summary>
		/// AttachmentAdd: the same pass-through, on the sink built for AttachmentAdd.
		/// </summary>
		public void AttachmentAdd(Attachment a)
		{
			if (this.m_AttachmentAddDelegate != null)
			{
				this.m_AttachmentAddDelegate(a);
				return ;
			}
		}

		/// <summary>
		/// BeforeCheckNames: the only argument is the by-ref flag.
		/// </summary>
		public void BeforeCheckNames(ref bool a)
		{
			if (m_BeforeCheckNamesDelegate != null)
			{
				this.m_BeforeCheckNamesDelegate(ref a);
				return ;
			}
		}

		/// <summary>
		/// Write, forwarded with its by-ref flag.
		/// </summary>
		public void Write(ref bool a)
		{
			if (m_WriteDelegate != null)
			{
				this.m_WriteDelegate(ref a);
				return ;
			}
		}

		/// <summary>
		/// Send, forwarded with its by-ref flag.
		/// </summary>
		public void Send(ref bool a)
		{
			if (m_SendDelegate != null)
			{
				this.m_SendDelegate(ref a);
				return ;
			}
		}

		/// <summary>
		/// ReplyAll: a is the response object, which the interface marshals as IDispatch; b is the
		/// by-ref flag.
		/// </summary>
		public void ReplyAll(object a, ref bool b)
		{
			if (this.m_ReplyAllDelegate != null)
			{
				this.m_ReplyAllDelegate(a, ref b);
				return ;
			}
		}

		/// <summary>
		/// Reply: the same argument shape and forwarding as ReplyAll.
		/// </summary>
		public void Reply(object a, ref bool b)
		{
			if (this.m_ReplyDelegate != null)
			{
				this.m_ReplyDelegate(a, ref b);
				return ;
			}
		}

		/// <summary>
		/// Read: a plain notification with no arguments.
		/// </summary>
		public void Read()
		{
			if (this.m_ReadDelegate != null)
			{
				this.m_ReadDelegate();
				return ;
			}
		}

		/// <summary>
		/// PropertyChange: a is the property name, marshaled from a BSTR.
		/// </summary>
		public void PropertyChange(string a)
		{
			if (this.m_PropertyChangeDelegate != null)
			{
				this.m_PropertyChangeDelegate(a);
				return ;
			}
		}

		/// <summary>
		/// Close: the by-ref flag lets the handler's value return to the caller.
		/// </summary>
		public void Close(ref bool a)
		{
			if (this.m_CloseDelegate != null)
			{
				this.m_CloseDelegate(ref a);
				return ;
			}
		}

		/// <summary>
		/// Forward: a is the forward item and b the by-ref flag.
		/// </summary>
		public void Forward(object a, ref bool b)
		{
			if (this.m_ForwardDelegate != null)
			{
				this.m_ForwardDelegate(a, ref b);
				return ;
			}
		}

		/// <summary>
		/// CustomPropertyChange: a is the custom property's name.
		/// </summary>
		public void CustomPropertyChange(string a)
		{
			if (this.m_CustomPropertyChangeDelegate != null)
			{
				this.m_CustomPropertyChangeDelegate(a);
				return ;
			}
		}

		/// <summary>
		/// CustomAction: a and b correspond to the interface's Action and Response, and c to
		/// Cancel, passed by reference.
		/// </summary>
		public void CustomAction(object a, object b, ref bool c)
		{
			if (this.m_CustomActionDelegate != null)
			{
				this.m_CustomActionDelegate(a, b, ref c);
				return ;
			}
		}

		/// <summary>
		/// Open: forwarded with its by-ref flag.
		/// </summary>
		public void Open(ref bool a)
		{
			if (this.m_OpenDelegate != null)
			{
				this.m_OpenDelegate(ref a);
				return ;
			}
		}

		/// <summary>
		/// Fields start at their defaults; one add accessor then sets the cookie and a single
		/// delegate.
		/// </summary>
		internal ItemEvents_SinkHelper ()
		{
			m_dwCookie = 0;
			m_BeforeAttachmentSaveDelegate = null;
			m_AttachmentReadDelegate = null;
			m_AttachmentAddDelegate = null;
			m_BeforeCheckNamesDelegate = null;
			m_WriteDelegate = null;
			m_SendDelegate = null;
			m_ReplyAllDelegate = null;
			m_ReplyDelegate = null;
			m_ReadDelegate = null;
			m_PropertyChangeDelegate = null;
			m_CloseDelegate = null;
			m_ForwardDelegate = null;
			m_CustomPropertyChangeDelegate = null;
			m_CustomActionDelegate = null;
			m_OpenDelegate = null;
		}
	}
}

namespace Outlook {
    
    
    /// <summary>
    /// Event-capable wrapper for the appointment COM class. It exposes every ItemEvents and
    /// ItemEvents_10 event as a C# event whose accessors manage sinks on two independent connection
    /// points.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("00061030-0000-0000-C000-000000000046")]
    public class AppointmentItem : Outlook.__AppointmentItem, Outlook.ItemEvents_Event, Outlook.ItemEvents_10_Event {
        
        /// <summary>
        /// Sinks advised through the ItemEvents connection point, in the order they were added;
        /// null when none are advised.
        /// </summary>
        private System.Collections.ArrayList m_aItemEventsHelpers;
        
        /// <summary>
        /// ItemEvents connection point, looked up on the first subscription and dropped after the
        /// last ItemEvents sink is removed.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEventsCP;
        
        /// <summary>
        /// Sinks on the ItemEvents_10 connection point. Keeping them in a separate list lets each
        /// interface return to the uninitialized state on its own.
        /// </summary>
        private System.Collections.ArrayList m_aItemEvents_10Helpers;
        
        /// <summary>
        /// ItemEvents_10 connection point, managed by InitItemEvents_10 and the _10 event
        /// accessors.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ItemEvents_10CP;
        
        /// <summary>
        /// Looks up the ItemEvents connection point and starts an empty sink list. Only the
        /// ItemEvents add accessors call it, under the instance lock.
        /// </summary>
        private void InitItemEvents() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // Cast of the COM-backed object; the runtime answers it with a QueryInterface for the
            // container interface.
            System.Runtime.InteropServices.UCOMIConnectionPointContainer pCPC = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(this));
            // IID built from a 16-byte array. The Guid(byte[]) constructor requires exactly 16
            // bytes and throws otherwise.
            System.Guid g = new System.Guid(new byte[] { 58, 48, 6, 0, 0, 0, 0, 0, 192, 0, 0, 0, 0, 0, 0, 70 });
            // Throws if the object exposes no connection point for this IID, leaving both fields
            // untouched.
            pCPC.FindConnectionPoint(ref g, out pCP);
            this.m_ItemEventsCP = pCP;
            this.m_aItemEventsHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// A C# event whose accessors replace the default delegate field: each += advises a new
        /// sink and each -= unadvises one. new hides any inherited member with this name, and
        /// virtual lets a subclass override the accessors.
        /// </summary>
        public virtual new event ItemEvents_BeforeAttachmentSaveEventHandler BeforeAttachmentSave {
            add {
                // Same monitor as every other accessor on this instance, so subscriptions from
                // different threads are applied one at a time.
                System.Threading.Monitor.Enter(this);
                try {
                    // Null means either never initialized or reset after the last ItemEvents sink
                    // was removed; both cases run the lookup again.
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    // Registers the sink with the source; the returned cookie is what the remove
                    // accessor later passes to Unadvise.
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    // value is the delegate passed to +=, and the remove accessor compares against
                    // it with Equals.
                    SH.m_BeforeAttachmentSaveDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    // n is fixed before the loop. The loop breaks right after any removal, so it
                    // never reads past the shortened list.
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        // There is no separate null test on value: Equals(null) is false, so -=
                        // null matches nothing.
                        if (((SH.m_BeforeAttachmentSaveDelegate != null) 
                                    && SH.m_BeforeAttachmentSaveDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            // Other sinks are still advised on this connection point, so it and
                            // the list are kept.
                            if ((n > 1)) {
                                break;
                            }
                            // This was the only ItemEvents sink, so the connection point and list
                            // are forgotten and the next += runs InitItemEvents again.
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// AttachmentRead event on the ItemEvents interface; handlers receive the attachment and
        /// return nothing.
        /// </summary>
        public virtual new event ItemEvents_AttachmentReadEventHandler AttachmentRead {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_AttachmentReadDelegate = value;
                    // Appends to the shared ItemEvents list, next to sinks for the other fourteen
                    // ItemEvents events.
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_AttachmentReadDelegate != null) 
                                    && SH.m_AttachmentReadDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// AttachmentAdd event. Every ItemEvents subscription, whatever its event, goes into the
        /// same list, so n in the remove accessor counts all of them.
        /// </summary>
        public virtual new event ItemEvents_AttachmentAddEventHandler AttachmentAdd {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_AttachmentAddDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_AttachmentAddDelegate != null) 
                                    && SH.m_AttachmentAddDelegate.Equals(value))) {
                            // The sink is taken out of the list before it is unadvised, and only
                            // this one sink is affected.
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// BeforeCheckNames event; handlers receive a by-ref Cancel flag, forwarded by the sink's
        /// BeforeCheckNames method.
        /// </summary>
        public virtual new event ItemEvents_BeforeCheckNamesEventHandler BeforeCheckNames {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_BeforeCheckNamesDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_BeforeCheckNamesDelegate != null) 
                                    && SH.m_BeforeCheckNamesDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Write event. Its sink method passes the by-ref flag through and returns nothing to COM.
        /// </summary>
        public virtual new event ItemEvents_WriteEventHandler Write {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_WriteDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_WriteDelegate != null) 
                                    && SH.m_WriteDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Send event. new hides the Send method declared on __AppointmentItem, so through an
        /// AppointmentItem reference the name Send means this event, and the method is reached
        /// through the base type.
        /// </summary>
        public virtual new event ItemEvents_SendEventHandler Send {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_SendDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_SendDelegate != null) 
                                    && SH.m_SendDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// ReplyAll event; handlers receive the response object and a by-ref Cancel flag.
        /// </summary>
        public virtual new event ItemEvents_ReplyAllEventHandler ReplyAll {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReplyAllDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_ReplyAllDelegate != null) 
                                    && SH.m_ReplyAllDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Reply event, with the same handler shape as ReplyAll but a separate sink field.
        /// </summary>
        public virtual new event ItemEvents_ReplyEventHandler Reply {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReplyDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_ReplyDelegate != null) 
                                    && SH.m_ReplyDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Read event, a notification with no arguments.
        /// </summary>
        public virtual new event ItemEvents_ReadEventHandler Read {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReadDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_ReadDelegate != null) 
                                    && SH.m_ReadDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// PropertyChange event; the handler receives the property name.
        /// </summary>
        public virtual new event ItemEvents_PropertyChangeEventHandler PropertyChange {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_PropertyChangeDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_PropertyChangeDelegate != null) 
                                    && SH.m_PropertyChangeDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Close event. new hides the Close(OlInspectorClose) method of __AppointmentItem, which
        /// stays reachable through the base type.
        /// </summary>
        public virtual new event ItemEvents_CloseEventHandler Close {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CloseDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_CloseDelegate != null) 
                                    && SH.m_CloseDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Forward event; handlers receive the forward item and a by-ref Cancel flag.
        /// </summary>
        public virtual new event ItemEvents_ForwardEventHandler Forward {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ForwardDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_ForwardDelegate != null) 
                                    && SH.m_ForwardDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// CustomPropertyChange event; handlers receive the custom property's name.
        /// </summary>
        public virtual new event ItemEvents_CustomPropertyChangeEventHandler CustomPropertyChange {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CustomPropertyChangeDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_CustomPropertyChangeDelegate != null) 
                                    && SH.m_CustomPropertyChangeDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// CustomAction event, the three-argument handler: action, response and by-ref Cancel.
        /// </summary>
        public virtual new event ItemEvents_CustomActionEventHandler CustomAction {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CustomActionDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_CustomActionDelegate != null) 
                                    && SH.m_CustomActionDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Open event, the last of the ItemEvents set. Like the others, it shares InitItemEvents
        /// and the ItemEvents list.
        /// </summary>
        public virtual new event ItemEvents_OpenEventHandler Open {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEventsCP == null)) {
                        this.InitItemEvents();
                    }
                    ItemEvents_SinkHelper SH = new ItemEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEventsCP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_OpenDelegate = value;
                    this.m_aItemEventsHelpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEventsHelpers == null) ? 0 : this.m_aItemEventsHelpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_SinkHelper SH = ((ItemEvents_SinkHelper)(this.m_aItemEventsHelpers[i]));
                        if (((SH.m_OpenDelegate != null) 
                                    && SH.m_OpenDelegate.Equals(value))) {
                            this.m_aItemEventsHelpers.RemoveAt(i);
                            this.m_ItemEventsCP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            // Reached only when n was 1, meaning the sink just removed was the
                            // only ItemEvents sink left.
                            this.m_ItemEventsCP = null;
                            this.m_aItemEventsHelpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Lookup for the ItemEvents_10 connection point. It is independent of InitItemEvents, so
        /// one interface can be initialized while the other is not.
        /// </summary>
        private void InitItemEvents_10() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            System.Runtime.InteropServices.UCOMIConnectionPointContainer pCPC = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(this));
            // 16-byte IID array for this lookup; the Guid constructor rejects any other length.
            System.Guid g = new System.Guid(new byte[] { 43, 48, 6, 0, 0, 0, 0, 0, 192, 0, 0, 0, 0, 0, 0, 70 });
            pCPC.FindConnectionPoint(ref g, out pCP);
            this.m_ItemEvents_10CP = pCP;
            this.m_aItemEvents_10Helpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// BeforeDelete exists only on ItemEvents_10, so it needs no prefix. Its delegate returns
        /// void, although the other _10 handlers return int.
        /// </summary>
        public virtual new event ItemEvents_10_BeforeDeleteEventHandler BeforeDelete {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    // Advises an ItemEvents_10_SinkHelper on the _10 connection point; sinks on
                    // the ItemEvents connection point are unaffected.
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_BeforeDeleteDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_BeforeDeleteDelegate != null) 
                                    && SH.m_BeforeDeleteDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            // Other _10 sinks remain, whatever events they serve, so the _10
                            // connection point stays in use.
                            if ((n > 1)) {
                                break;
                            }
                            // The last _10 sink is gone: only the _10 pair is cleared, and the
                            // ItemEvents pair keeps its state.
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Prefixed with ItemEvents_10_ to avoid clashing with the BeforeAttachmentSave event
        /// above, which uses the ItemEvents interface and a void-returning delegate.
        /// </summary>
        public virtual new event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_BeforeAttachmentSave {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_BeforeAttachmentSaveDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_BeforeAttachmentSaveDelegate != null) 
                                    && SH.m_BeforeAttachmentSaveDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of AttachmentRead; the handler's int result becomes the HRESULT of the
        /// sink call.
        /// </summary>
        public virtual new event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_AttachmentRead {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_AttachmentReadDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_AttachmentReadDelegate != null) 
                                    && SH.m_AttachmentReadDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of AttachmentAdd; subscribing here does not create or touch the
        /// ItemEvents connection point.
        /// </summary>
        public virtual new event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_AttachmentAdd {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_AttachmentAddDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_AttachmentAddDelegate != null) 
                                    && SH.m_AttachmentAddDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of BeforeCheckNames, combining the by-ref Cancel flag with an int
        /// result.
        /// </summary>
        public virtual new event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_BeforeCheckNames {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_BeforeCheckNamesDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_BeforeCheckNamesDelegate != null) 
                                    && SH.m_BeforeCheckNamesDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of Write. A caller subscribed to both Write and this event gets two
        /// calls, one through each source interface, if the COM object raises both.
        /// </summary>
        public virtual new event ItemEvents_10_WriteEventHandler ItemEvents_10_Write {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_WriteDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_WriteDelegate != null) 
                                    && SH.m_WriteDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of Send, held on a sink in the _10 list.
        /// </summary>
        public virtual new event ItemEvents_10_SendEventHandler ItemEvents_10_Send {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_SendDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_SendDelegate != null) 
                                    && SH.m_SendDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of ReplyAll, with response object, by-ref Cancel and an int result.
        /// </summary>
        public virtual new event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_ReplyAll {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReplyAllDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_ReplyAllDelegate != null) 
                                    && SH.m_ReplyAllDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of Reply; remove matches on m_ReplyDelegate in the _10 list only.
        /// </summary>
        public virtual new event ItemEvents_10_ReplyEventHandler ItemEvents_10_Reply {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReplyDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_ReplyDelegate != null) 
                                    && SH.m_ReplyDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of Read; its delegate takes no arguments but returns int.
        /// </summary>
        public virtual new event ItemEvents_10_ReadEventHandler ItemEvents_10_Read {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ReadDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_ReadDelegate != null) 
                                    && SH.m_ReadDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of PropertyChange; the handler gets the name and returns the HRESULT.
        /// </summary>
        public virtual new event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_PropertyChange {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_PropertyChangeDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_PropertyChangeDelegate != null) 
                                    && SH.m_PropertyChangeDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of Close. The prefix keeps it apart from both the Close event and the
        /// inherited Close method.
        /// </summary>
        public virtual new event ItemEvents_10_CloseEventHandler ItemEvents_10_Close {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CloseDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_CloseDelegate != null) 
                                    && SH.m_CloseDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of Forward, with forward item, by-ref Cancel and an int result.
        /// </summary>
        public virtual new event ItemEvents_10_ForwardEventHandler ItemEvents_10_Forward {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_ForwardDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_ForwardDelegate != null) 
                                    && SH.m_ForwardDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of CustomPropertyChange.
        /// </summary>
        public virtual new event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_CustomPropertyChange {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CustomPropertyChangeDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_CustomPropertyChangeDelegate != null) 
                                    && SH.m_CustomPropertyChangeDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of CustomAction, the three-argument handler.
        /// </summary>
        public virtual new event ItemEvents_10_CustomActionEventHandler ItemEvents_10_CustomAction {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_CustomActionDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_CustomActionDelegate != null) 
                                    && SH.m_CustomActionDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// _10 counterpart of Open, the last _10 event of this wrapper.
        /// </summary>
        public virtual new event ItemEvents_10_OpenEventHandler ItemEvents_10_Open {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ItemEvents_10CP == null)) {
                        this.InitItemEvents_10();
                    }
                    ItemEvents_10_SinkHelper SH = new ItemEvents_10_SinkHelper();
                    int cookie = 0;
                    this.m_ItemEvents_10CP.Advise(SH, out cookie);
                    SH.m_dwCookie = cookie;
                    SH.m_OpenDelegate = value;
                    this.m_aItemEvents_10Helpers.Add(SH);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int n = (this.m_aItemEvents_10Helpers == null) ? 0 : this.m_aItemEvents_10Helpers.Count;
                    int i = 0;
                    for (; (i < n); i = (i + 1)) {
                        ItemEvents_10_SinkHelper SH = ((ItemEvents_10_SinkHelper)(this.m_aItemEvents_10Helpers[i]));
                        if (((SH.m_OpenDelegate != null) 
                                    && SH.m_OpenDelegate.Equals(value))) {
                            this.m_aItemEvents_10Helpers.RemoveAt(i);
                            this.m_ItemEvents_10CP.Unadvise(SH.m_dwCookie);
                            if ((n > 1)) {
                                break;
                            }
                            this.m_ItemEvents_10CP = null;
                            this.m_aItemEvents_10Helpers = null;
                            break;
                        }
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Internal, so code outside this assembly cannot construct an AppointmentItem directly.
        /// </summary>
        internal AppointmentItem() {
        }
        
        /// <summary>
        /// Releases through the finalizer path: it runs Finalize via reflection, then stops the GC
        /// from running it again for this object.
        /// </summary>
        public virtual void Dispose() {
            // Instance|NonPublic is needed because Finalize is protected, and Invoke passes a null
            // argument list because Finalize takes none.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}

namespace Outlook {
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System;

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	[GuidAttribute("00063053-0000-0000-C000-000000000046")]
	public partial class Explorers : __Explorers, ExplorersEvents_Event {
		/// <summary>
		/// Connection point for the Explorers events; null until the first add and again after the
		/// last remove.
		/// </summary>
		UCOMIConnectionPoint m_ExplorersEventsCP;

		/// <summary>
		/// Sink list for that connection point, non-null exactly when the connection point is.
		/// </summary>
		ArrayList m_aExplorersEventsHelpers;

		/// <summary>
		/// Looks up the connection point and starts a new list. It has default private access and
		/// is called only from add_NewExplorer, under the lock.
		/// </summary>
		void InitExplorersEvents() {
			UCOMIConnectionPoint pCP = null;
			UCOMIConnectionPointContainer pCPContainer = (UCOMIConnectionPointContainer)this;
			// Fills a 16-byte array one element at a time and turns it into the IID.
			System.Guid iid; byte[] iidBytes = new byte[16]; iidBytes[0] = 0x78; iidBytes[1] = 0x30; iidBytes[2] = 0x6; iidBytes[3] = 0x0; iidBytes[4] = 0x0; iidBytes[5] = 0x0; iidBytes[6] = 0x0; iidBytes[7] = 0x0; iidBytes[8] = 0xc0; iidBytes[9] = 0x0; iidBytes[10] = 0x0; iidBytes[11] = 0x0; iidBytes[12] = 0x0; iidBytes[13] = 0x0; iidBytes[14] = 0x0; iidBytes[15] = 0x46; iid = new System.Guid(iidBytes);
			// Throws a COMException if the object has no matching connection point; the fields are
			// then left null.
			pCPContainer.FindConnectionPoint(ref iid, out pCP);
			m_ExplorersEventsCP = pCP;
			m_aExplorersEventsHelpers = new ArrayList();
		}

		/// <summary>
		/// Subscribes a NewExplorer handler by advising a new ExplorersEvents_SinkHelper;
		/// NewExplorer is the only event this wrapper exposes.
		/// </summary>
		public void add_NewExplorer(ExplorersEvents_NewExplorerEventHandler NewExplorerEvent) {
			// lock(this) is the C# shorthand for the Monitor.Enter, try and finally pattern the
			// Inspector wrapper writes out in full.
			lock(this) {
				if (m_ExplorersEventsCP == null) {
					InitExplorersEvents();
				}

				ExplorersEvents_SinkHelper pSinkHelper = new ExplorersEvents_SinkHelper();
				int nCookie = 0;
				// The sink is advised before it is stored; if Advise throws, the list is
				// unchanged.
				m_ExplorersEventsCP.Advise(pSinkHelper, out nCookie);
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_NewExplorerDelegate = NewExplorerEvent;
				m_aExplorersEventsHelpers.Add(pSinkHelper);
			}
		}

		/// <summary>
		/// Detaches the first sink whose NewExplorer delegate equals the argument; does nothing if
		/// none matches.
		/// </summary>
		public void remove_NewExplorer(ExplorersEvents_NewExplorerEventHandler NewExplorerEvent) {
			lock(this) {
				// Returning early skips the loop when nothing was ever subscribed or all sinks
				// were removed; the lock statement still releases the monitor.
				if (m_aExplorersEventsHelpers == null) return;
				// Count taken before any removal; it decides below whether the removed sink was
				// the last one.
				int nCount = m_aExplorersEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					ExplorersEvents_SinkHelper pSinkHelper = (ExplorersEvents_SinkHelper)m_aExplorersEventsHelpers[i];
					if (((pSinkHelper.m_NewExplorerDelegate != null) && (pSinkHelper.m_NewExplorerDelegate.Equals(NewExplorerEvent)))) {
						m_aExplorersEventsHelpers.RemoveAt(i);
						m_ExplorersEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						// nCount == 1 means the list held only this sink, so both fields are
						// cleared and the next add runs InitExplorersEvents again.
						if (nCount == 1) {
							m_ExplorersEventsCP = null;
							m_aExplorersEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Internal, so only code in this assembly can call it.
		/// </summary>
		internal Explorers() {}

		/// <summary>
		/// The same Finalize-then-SuppressFinalize sequence as AppointmentItem.Dispose, written on
		/// one line.
		/// </summary>
		public virtual void Dispose() {
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);			GC.SuppressFinalize(this);		}
	}

	[GuidAttribute("00063054-0000-0000-C000-000000000046")]
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public partial class Inspectors : __Inspectors, InspectorsEvents_Event {
		/// <summary>
		/// Connection point for the Inspectors events, looked up lazily by add_NewInspector.
		/// </summary>
		UCOMIConnectionPoint m_InspectorsEventsCP;

		/// <summary>
		/// Sinks advised for NewInspector; null whenever the connection point is null.
		/// </summary>
		ArrayList m_aInspectorsEventsHelpers;

		/// <summary>
		/// Looks up the connection point and starts the list, as InitExplorersEvents does, with its
		/// own IID.
		/// </summary>
		void InitInspectorsEvents() {
			UCOMIConnectionPoint pCP = null;
			UCOMIConnectionPointContainer pCPContainer = (UCOMIConnectionPointContainer)this;
			// IID for this lookup, assembled byte by byte.
			System.Guid iid; byte[] iidBytes = new byte[16]; iidBytes[0] = 0x79; iidBytes[1] = 0x30; iidBytes[2] = 0x6; iidBytes[3] = 0x0; iidBytes[4] = 0x0; iidBytes[5] = 0x0; iidBytes[6] = 0x0; iidBytes[7] = 0x0; iidBytes[8] = 0xc0; iidBytes[9] = 0x0; iidBytes[10] = 0x0; iidBytes[11] = 0x0; iidBytes[12] = 0x0; iidBytes[13] = 0x0; iidBytes[14] = 0x0; iidBytes[15] = 0x46; iid = new System.Guid(iidBytes);
			pCPContainer.FindConnectionPoint(ref iid, out pCP);
			m_InspectorsEventsCP = pCP;
			m_aInspectorsEventsHelpers = new ArrayList();
		}

		/// <summary>
		/// Subscribes a NewInspector handler. Each call advises a separate
		/// InspectorsEvents_SinkHelper, so duplicate handlers run once per subscription.
		/// </summary>
		public void add_NewInspector(InspectorsEvents_NewInspectorEventHandler NewInspectorEvent) {
			lock(this) {
				if (m_InspectorsEventsCP == null) {
					InitInspectorsEvents();
				}

				InspectorsEvents_SinkHelper pSinkHelper = new InspectorsEvents_SinkHelper();
				int nCookie = 0;
				// The out cookie identifies this one advise and is stored on the sink on the next
				// line.
				m_InspectorsEventsCP.Advise(pSinkHelper, out nCookie);
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_NewInspectorDelegate = NewInspectorEvent;
				m_aInspectorsEventsHelpers.Add(pSinkHelper);
			}
		}

		/// <summary>
		/// Removes one NewInspector subscription whose delegate equals the argument.
		/// </summary>
		public void remove_NewInspector(InspectorsEvents_NewInspectorEventHandler NewInspectorEvent) {
			lock(this) {
				// Nothing is advised, so there is nothing to remove.
				if (m_aInspectorsEventsHelpers == null) return;
				int nCount = m_aInspectorsEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					InspectorsEvents_SinkHelper pSinkHelper = (InspectorsEvents_SinkHelper)m_aInspectorsEventsHelpers[i];
					if (((pSinkHelper.m_NewInspectorDelegate != null) && (pSinkHelper.m_NewInspectorDelegate.Equals(NewInspectorEvent)))) {
						m_aInspectorsEventsHelpers.RemoveAt(i);
						m_InspectorsEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						// Last sink removed: the next add_NewInspector will look up the connection
						// point again.
						if (nCount == 1) {
							m_InspectorsEventsCP = null;
							m_aInspectorsEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Internal constructor; instances cannot be created from outside this assembly.
		/// </summary>
		internal Inspectors() {}

		/// <summary>
		/// Runs Finalize through reflection and then suppresses the GC's own finalizer call.
		/// </summary>
		public virtual void Dispose() {
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);			GC.SuppressFinalize(this);		}
	}

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	[GuidAttribute("00063051-0000-0000-C000-000000000046")]
	public partial class Folders : __Folders, FoldersEvents_Event {
		/// <summary>
		/// Connection point for the Folders events, shared by the FolderRemove, FolderChange and
		/// FolderAdd subscriptions.
		/// </summary>
		UCOMIConnectionPoint m_FoldersEventsCP;

		/// <summary>
		/// One list for all three Folders events; a sink carries the delegate of the event it was
		/// added for.
		/// </summary>
		ArrayList m_aFoldersEventsHelpers;

		/// <summary>
		/// Lazy lookup, reached from whichever of the three add_ methods runs first.
		/// </summary>
		void InitFoldersEvents() {
			UCOMIConnectionPoint pCP = null;
			UCOMIConnectionPointContainer pCPContainer = (UCOMIConnectionPointContainer)this;
			// IID for the Folders event lookup, assembled byte by byte.
			System.Guid iid; byte[] iidBytes = new byte[16]; iidBytes[0] = 0x76; iidBytes[1] = 0x30; iidBytes[2] = 0x6; iidBytes[3] = 0x0; iidBytes[4] = 0x0; iidBytes[5] = 0x0; iidBytes[6] = 0x0; iidBytes[7] = 0x0; iidBytes[8] = 0xc0; iidBytes[9] = 0x0; iidBytes[10] = 0x0; iidBytes[11] = 0x0; iidBytes[12] = 0x0; iidBytes[13] = 0x0; iidBytes[14] = 0x0; iidBytes[15] = 0x46; iid = new System.Guid(iidBytes);
			pCPContainer.FindConnectionPoint(ref iid, out pCP);
			m_FoldersEventsCP = pCP;
			m_aFoldersEventsHelpers = new ArrayList();
		}

		/// <summary>
		/// Subscribes a FolderRemove handler; the handler type takes no arguments.
		/// </summary>
		public void add_FolderRemove(FoldersEvents_FolderRemoveEventHandler FolderRemoveEvent) {
			lock(this) {
				if (m_FoldersEventsCP == null) {
					InitFoldersEvents();
				}

				FoldersEvents_SinkHelper pSinkHelper = new FoldersEvents_SinkHelper();
				int nCookie = 0;
				m_FoldersEventsCP.Advise(pSinkHelper, out nCookie);
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_FolderRemoveDelegate = FolderRemoveEvent;
				m_aFoldersEventsHelpers.Add(pSinkHelper);
			}
		}

		public void remove_FolderRemove(FoldersEvents_FolderRemoveEventHandler FolderRemoveEvent) {
			lock(this) {
				// A null list means no Folders sinks exist, so the method returns at once.
				if (m_aFoldersEventsHelpers == null) return;
				int nCount = m_aFoldersEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					FoldersEvents_SinkHelper pSinkHelper = (FoldersEvents_SinkHelper)m_aFoldersEventsHelpers[i];
					if (((pSinkHelper.m_FolderRemoveDelegate != null) && (pSinkHelper.m_FolderRemoveDelegate.Equals(FolderRemoveEvent)))) {
						m_aFoldersEventsHelpers.RemoveAt(i);
						m_FoldersEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						// nCount covers sinks for all three Folders events, so the reset waits for
						// the last of them.
						if (nCount == 1) {
							m_FoldersEventsCP = null;
							m_aFoldersEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a FolderChange handler, which receives the changed MAPIFolder.
		/// </summary>
		public void add_FolderChange(FoldersEvents_FolderChangeEventHandler FolderChangeEvent) {
			lock(this) {
				if (m_FoldersEventsCP == null) {
					InitFoldersEvents();
				}

				FoldersEvents_SinkHelper pSinkHelper = new FoldersEvents_SinkHelper();
				int nCookie = 0;
				m_FoldersEventsCP.Advise(pSinkHelper, out nCookie);
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_FolderChangeDelegate = FolderChangeEvent;
				m_aFoldersEventsHelpers.Add(pSinkHelper);
			}
		}

		/// <summary>
		/// Removes the first sink whose FolderChange delegate equals the argument; FolderAdd and
		/// FolderRemove sinks are skipped.
		/// </summary>
		public void remove_FolderChange(FoldersEvents_FolderChangeEventHandler FolderChangeEvent) {
			lock(this) {
				if (m_aFoldersEventsHelpers == null) return;
				int nCount = m_aFoldersEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					FoldersEvents_SinkHelper pSinkHelper = (FoldersEvents_SinkHelper)m_aFoldersEventsHelpers[i];
					if (((pSinkHelper.m_FolderChangeDelegate != null) && (pSinkHelper.m_FolderChangeDelegate.Equals(FolderChangeEvent)))) {
						m_aFoldersEventsHelpers.RemoveAt(i);
						m_FoldersEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						if (nCount == 1) {
							m_FoldersEventsCP = null;
							m_aFoldersEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a FolderAdd handler, which receives the added MAPIFolder.
		/// </summary>
		public void add_FolderAdd(FoldersEvents_FolderAddEventHandler FolderAddEvent) {
			lock(this) {
				if (m_FoldersEventsCP == null) {
					InitFoldersEvents();
				}

				FoldersEvents_SinkHelper pSinkHelper = new FoldersEvents_SinkHelper();
				int nCookie = 0;
				m_FoldersEventsCP.Advise(pSinkHelper, out nCookie);
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_FolderAddDelegate = FolderAddEvent;
				m_aFoldersEventsHelpers.Add(pSinkHelper);
			}
		}

		/// <summary>
		/// Counterpart of add_FolderAdd, with the same first-match, break-after-one rule.
		/// </summary>
		public void remove_FolderAdd(FoldersEvents_FolderAddEventHandler FolderAddEvent) {
			lock(this) {
				if (m_aFoldersEventsHelpers == null) return;
				int nCount = m_aFoldersEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					FoldersEvents_SinkHelper pSinkHelper = (FoldersEvents_SinkHelper)m_aFoldersEventsHelpers[i];
					if (((pSinkHelper.m_FolderAddDelegate != null) && (pSinkHelper.m_FolderAddDelegate.Equals(FolderAddEvent)))) {
						m_aFoldersEventsHelpers.RemoveAt(i);
						m_FoldersEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						// Clearing both fields here puts the Folders wrapper back in its initial
						// state.
						if (nCount == 1) {
							m_FoldersEventsCP = null;
							m_aFoldersEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Internal constructor; not callable from outside this assembly.
		/// </summary>
		internal Folders() {}

		/// <summary>
		/// Finalize through reflection, then SuppressFinalize, as in the other wrappers.
		/// </summary>
		public virtual void Dispose() {
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);			GC.SuppressFinalize(this);		}
	}

	/// <summary>
	/// Sink advised by Explorers.add_NewExplorer. ClassInterface(None) means COM sees only the
	/// interfaces the class implements, with no generated class interface.
	/// </summary>
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public sealed class ExplorersEvents_SinkHelper : ExplorersEvents {
		/// <summary>
		/// Set by add_NewExplorer, and compared with Equals by remove_NewExplorer.
		/// </summary>
		public ExplorersEvents_NewExplorerEventHandler m_NewExplorerDelegate;
		/// <summary>
		/// Advise cookie used by remove_NewExplorer for Unadvise.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// Forwards the new explorer to the handler, or does nothing when the field is null.
		/// </summary>
		public void NewExplorer (_Explorer Explorer) {
			if (m_NewExplorerDelegate != null) {
				m_NewExplorerDelegate(Explorer);
				return;
			}
		}

		/// <summary>
		/// Starts with a zero cookie and no handler; add_NewExplorer sets both.
		/// </summary>
		internal ExplorersEvents_SinkHelper() {
			m_dwCookie = 0;
			m_NewExplorerDelegate = null;
		}
	}

	/// <summary>
	/// One sink class for all three Folders events; the Folders wrapper sets just one delegate per
	/// instance.
	/// </summary>
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public sealed class FoldersEvents_SinkHelper : FoldersEvents {
		/// <summary>
		/// Set by Folders.add_FolderRemove.
		/// </summary>
		public FoldersEvents_FolderRemoveEventHandler m_FolderRemoveDelegate;
		/// <summary>
		/// Set by Folders.add_FolderChange.
		/// </summary>
		public FoldersEvents_FolderChangeEventHandler m_FolderChangeDelegate;
		/// <summary>
		/// Set by Folders.add_FolderAdd.
		/// </summary>
		public FoldersEvents_FolderAddEventHandler m_FolderAddDelegate;
		/// <summary>
		/// Cookie from Advise on the Folders connection point.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// FolderRemove carries no folder argument, so the handler takes none either.
		/// </summary>
		public void FolderRemove() {
			if (m_FolderRemoveDelegate != null) {
				m_FolderRemoveDelegate();
				return;
			}
		}

		/// <summary>
		/// Passes the changed folder to the handler when this sink was created for FolderChange.
		/// </summary>
		public void FolderChange (MAPIFolder Folder) {
			if (m_FolderChangeDelegate != null) {
				m_FolderChangeDelegate(Folder);
				return;
			}
		}

		/// <summary>
		/// Passes the added folder to the handler when this sink was created for FolderAdd.
		/// </summary>
		public void FolderAdd (MAPIFolder Folder) {
			if (m_FolderAddDelegate != null) {
				m_FolderAddDelegate(Folder);
				return;
			}
		}

		/// <summary>
		/// Defaults only; Folders.add_* fills in the cookie and one delegate.
		/// </summary>
		internal FoldersEvents_SinkHelper() {
			m_dwCookie = 0;
			m_FolderRemoveDelegate = null;
			m_FolderChangeDelegate = null;
			m_FolderAddDelegate = null;
		}
	}

	/// <summary>
	/// Sink advised by Inspectors.add_NewInspector; it implements the InspectorsEvents
	/// dispinterface declared later in this file.
	/// </summary>
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public sealed class InspectorsEvents_SinkHelper : InspectorsEvents {
		/// <summary>
		/// Handler set by add_NewInspector and matched by remove_NewInspector.
		/// </summary>
		public InspectorsEvents_NewInspectorEventHandler m_NewInspectorDelegate;
		/// <summary>
		/// Advise cookie on the Inspectors connection point.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// Forwards the new inspector, as received, to the handler.
		/// </summary>
		public void NewInspector (_Inspector Inspector) {
			if (m_NewInspectorDelegate != null) {
				m_NewInspectorDelegate(Inspector);
				return;
			}
		}

		/// <summary>
		/// Zero cookie and null handler until add_NewInspector fills them.
		/// </summary>
		internal InspectorsEvents_SinkHelper() {
			m_dwCookie = 0;
			m_NewInspectorDelegate = null;
		}
	}

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	[GuidAttribute("00063052-0000-0000-C000-000000000046")]
	public partial class Items : __Items, ItemsEvents_Event {
		/// <summary>
		/// Connection point for the Items events, shared by ItemRemove, ItemChange and ItemAdd.
		/// </summary>
		UCOMIConnectionPoint m_ItemsEventsCP;

		/// <summary>
		/// Sinks for all three Items events; null when none are advised.
		/// </summary>
		ArrayList m_aItemsEventsHelpers;

		/// <summary>
		/// Lazy connection point lookup for Items, called under the lock by the add paths.
		/// </summary>
		void InitItemsEvents() {
			UCOMIConnectionPoint pCP = null;
			// __Items lists UCOMIConnectionPointContainer among its interfaces and declares
			// FindConnectionPoint as extern, so this cast binds to those declarations.
			UCOMIConnectionPointContainer pCPContainer = (UCOMIConnectionPointContainer)this;
			// IID for the Items event lookup, assembled byte by byte.
			System.Guid iid; byte[] iidBytes = new byte[16]; iidBytes[0] = 0x77; iidBytes[1] = 0x30; iidBytes[2] = 0x6; iidBytes[3] = 0x0; iidBytes[4] = 0x0; iidBytes[5] = 0x0; iidBytes[6] = 0x0; iidBytes[7] = 0x0; iidBytes[8] = 0xc0; iidBytes[9] = 0x0; iidBytes[10] = 0x0; iidBytes[11] = 0x0; iidBytes[12] = 0x0; iidBytes[13] = 0x0; iidBytes[14] = 0x0; iidBytes[15] = 0x46; iid = new System.Guid(iidBytes);
			pCPContainer.FindConnectionPoint(ref iid, out pCP);
			m_ItemsEventsCP = pCP;
			m_aItemsEventsHelpers = new ArrayList();
		}

		/// <summary>
		/// Subscribes an ItemRemove handler, which takes no arguments.
		/// </summary>
		public void add_ItemRemove(ItemsEvents_ItemRemoveEventHandler ItemRemoveEvent) {
			lock(this) {
				if (m_ItemsEventsCP == null) {
					InitItemsEvents();
				}

				ItemsEvents_SinkHelper pSinkHelper = new ItemsEvents_SinkHelper();
				int nCookie = 0;
				m_ItemsEventsCP.Advise(pSinkHelper, out nCookie);
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_ItemRemoveDelegate = ItemRemoveEvent;
				m_aItemsEventsHelpers.Add(pSinkHelper);
			}
		}

		/// <summary>
		/// Removes the first sink with an equal ItemRemove delegate, then stops.
		/// </summary>
		public void remove_ItemRemove(ItemsEvents_ItemRemoveEventHandler ItemRemoveEvent) {
			lock(this) {
				if (m_aItemsEventsHelpers == null) return;
				int nCount = m_aItemsEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					ItemsEvents_SinkHelper pSinkHelper = (ItemsEvents_SinkHelper)m_aItemsEventsHelpers[i];
					if (((pSinkHelper.m_ItemRemoveDelegate != null) && (pSinkHelper.m_ItemRemoveDelegate.Equals(ItemRemoveEvent)))) {
						m_aItemsEventsHelpers.RemoveAt(i);
						m_ItemsEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						if (nCount == 1) {
							m_ItemsEventsCP = null;
							m_aItemsEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Subscribes an ItemChange handler, which receives the changed item as object.
		/// </summary>
		public void add_ItemChange(ItemsEvents_ItemChangeEventHandler ItemChangeEvent) {
			lock(this) {
				if (m_ItemsEventsCP == null) {
					InitItemsEvents();
				}

				ItemsEvents_SinkHelper pSinkHelper = new ItemsEvents_SinkHelper();
				int nCookie = 0;
				m_ItemsEventsCP.Advise(pSinkHelper, out nCookie);
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_ItemChangeDelegate = ItemChangeEvent;
				m_aItemsEventsHelpers.Add(pSinkHelper);
			}
		}

		/// <summary>
		/// Counterpart of add_ItemChange; a null list returns early.
		/// </summary>
		public void remove_ItemChange(ItemsEvents_ItemChangeEventHandler ItemChangeEvent) {
			lock(this) {
				if (m_aItemsEventsHelpers == null) return;
				int nCount = m_aItemsEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					ItemsEvents_SinkHelper pSinkHelper = (ItemsEvents_SinkHelper)m_aItemsEventsHelpers[i];
					if (((pSinkHelper.m_ItemChangeDelegate != null) && (pSinkHelper.m_ItemChangeDelegate.Equals(ItemChangeEvent)))) {
						m_aItemsEventsHelpers.RemoveAt(i);
						m_ItemsEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						if (nCount == 1) {
							m_ItemsEventsCP = null;
							m_aItemsEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// ItemAdd is a C# event with explicit accessors instead of add_ and remove_ methods, but
		/// its bodies follow the same advise and unadvise pattern; value is copied into a named
		/// local first.
		/// </summary>
		public event ItemsEvents_ItemAddEventHandler ItemAdd { add { ItemsEvents_ItemAddEventHandler ItemAddEvent = value;
			lock(this) {
				if (m_ItemsEventsCP == null) {
					InitItemsEvents();
				}

				ItemsEvents_SinkHelper pSinkHelper = new ItemsEvents_SinkHelper();
				int nCookie = 0;
				m_ItemsEventsCP.Advise(pSinkHelper, out nCookie);
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_ItemAddDelegate = ItemAddEvent;
				m_aItemsEventsHelpers.Add(pSinkHelper);
			}
		}

		// Remove accessor for ItemAdd; the early return below exits the accessor, and the lock is
		// still released.
		remove { ItemsEvents_ItemAddEventHandler ItemAddEvent = value;
			lock(this) {
				if (m_aItemsEventsHelpers == null) return;
				int nCount = m_aItemsEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					ItemsEvents_SinkHelper pSinkHelper = (ItemsEvents_SinkHelper)m_aItemsEventsHelpers[i];
					if (((pSinkHelper.m_ItemAddDelegate != null) && (pSinkHelper.m_ItemAddDelegate.Equals(ItemAddEvent)))) {
						m_aItemsEventsHelpers.RemoveAt(i);
						m_ItemsEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						// The count was taken before RemoveAt, so 1 means no Items sinks of any
						// kind remain.
						if (nCount == 1) {
							m_ItemsEventsCP = null;
							m_aItemsEventsHelpers = null;
						}
						break;
					}
				}
			}
		}
		}

		/// <summary>
		/// Internal constructor; instances are not created directly from outside this assembly.
		/// </summary>
		internal Items() {}

		/// <summary>
		/// Static constructor, run once before Items is first used.
		/// </summary>
		static Items() {
			// Registers a callback the runtime calls to create the underlying COM object for Items
			// and its subclasses. The runtime allows this only from the static constructor of a
			// class that extends a COM type, and once per class.
			ExtensibleClassFactory.RegisterObjectCreationCallback(OutlookServer.Wrapped);
		}

		/// <summary>
		/// Finalize through reflection, then SuppressFinalize.
		/// </summary>
		public virtual void Dispose() {
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);			GC.SuppressFinalize(this);		}
	}

	/// <summary>
	/// Sink for the three Items events; each instance forwards only the event whose delegate Items
	/// set on it.
	/// </summary>
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public sealed class ItemsEvents_SinkHelper : ItemsEvents {
		/// <summary>
		/// Set by Items.add_ItemRemove.
		/// </summary>
		public ItemsEvents_ItemRemoveEventHandler m_ItemRemoveDelegate;
		/// <summary>
		/// Set by Items.add_ItemChange.
		/// </summary>
		public ItemsEvents_ItemChangeEventHandler m_ItemChangeDelegate;
		/// <summary>
		/// Set by the ItemAdd add accessor.
		/// </summary>
		public ItemsEvents_ItemAddEventHandler m_ItemAddDelegate;
		/// <summary>
		/// Advise cookie on the Items connection point.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// ItemRemove has no arguments to forward.
		/// </summary>
		public void ItemRemove() {
			if (m_ItemRemoveDelegate != null) {
				m_ItemRemoveDelegate();
				return;
			}
		}

		/// <summary>
		/// Passes the changed item on as a plain object.
		/// </summary>
		public void ItemChange (object Item) {
			if (m_ItemChangeDelegate != null) {
				m_ItemChangeDelegate(Item);
				return;
			}
		}

		/// <summary>
		/// Passes the added item on as a plain object.
		/// </summary>
		public void ItemAdd (object Item) {
			if (m_ItemAddDelegate != null) {
				m_ItemAddDelegate(Item);
				return;
			}
		}

		/// <summary>
		/// Defaults; the creating add path sets the cookie and one delegate.
		/// </summary>
		internal ItemsEvents_SinkHelper() {
			m_dwCookie = 0;
			m_ItemRemoveDelegate = null;
			m_ItemChangeDelegate = null;
			m_ItemAddDelegate = null;
		}
	}
}

namespace Outlook
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    /// <summary>
    /// Sink advised by NameSpace.add_OptionsPagesAdd.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class NameSpaceEvents_SinkHelper : NameSpaceEvents
    {
        /// <summary>
        /// Handler set by add_OptionsPagesAdd and matched by remove_OptionsPagesAdd.
        /// </summary>
        public NameSpaceEvents_OptionsPagesAddEventHandler m_OptionsPagesAddDelegate;
        /// <summary>
        /// Advise cookie on the NameSpace connection point.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Forwards the page collection and folder to the handler when one is set; with no handler
        /// the call is dropped.
        /// </summary>
        public void OptionsPagesAdd(PropertyPages PageArray, MAPIFolder Folder)
        {
            if (this.m_OptionsPagesAddDelegate != null)
            {
                this.m_OptionsPagesAddDelegate(PageArray, Folder);
            }
        }

        /// <summary>
        /// Zero cookie and null handler until add_OptionsPagesAdd fills them.
        /// </summary>
        internal NameSpaceEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OptionsPagesAddDelegate = null;
        }
    }

    /// <summary>
    /// Wrapper for the namespace COM class, exposing one event, OptionsPagesAdd, through one
    /// connection point.
    /// </summary>
    [Guid("0006308b-0000-0000-c000-000000000046"), ClassInterface(ClassInterfaceType.None)]
    public class NameSpace : __NameSpace, NameSpaceEvents_Event
    {
        /// <summary>
        /// Sinks for OptionsPagesAdd; null before the first add and after the last remove.
        /// </summary>
        private ArrayList m_aNameSpaceEventsHelpers;
        /// <summary>
        /// Connection point for the NameSpace events; a null value makes add_OptionsPagesAdd run
        /// InitNameSpaceEvents.
        /// </summary>
        private UCOMIConnectionPoint m_NameSpaceEventsCP;

        /// <summary>
        /// Looks up the connection point and starts an empty list.
        /// </summary>
        private void InitNameSpaceEvents()
        {
            UCOMIConnectionPoint ppCP = null;
            // Cast of the COM-backed object; the runtime performs QueryInterface for the container
            // interface.
            UCOMIConnectionPointContainer container = (UCOMIConnectionPointContainer) this;
            // IID given as an inline 16-byte array initializer.
            Guid riid = new Guid(new byte[] { 

                0x8c, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 0x46
             });
            // Throws a COMException if the connection point is missing; the fields then stay null.
            container.FindConnectionPoint(ref riid, out ppCP);
            this.m_NameSpaceEventsCP = ppCP;
            this.m_aNameSpaceEventsHelpers = new ArrayList();
        }

        /// <summary>
        /// Subscribes an OptionsPagesAdd handler with a fresh sink and cookie.
        /// </summary>
        public void add_OptionsPagesAdd(NameSpaceEvents_OptionsPagesAddEventHandler value)
        {
            // The explicit Monitor.Enter and try/finally pair is what a lock statement expands to.
            Monitor.Enter(this);
            try
            {
                if (this.m_NameSpaceEventsCP == null)
                {
                    this.InitNameSpaceEvents();
                }
                NameSpaceEvents_SinkHelper helper = new NameSpaceEvents_SinkHelper();
                int pdwCookie = 0;
                // If Advise throws, the finally block still releases the monitor and the sink is
                // dropped.
                this.m_NameSpaceEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_OptionsPagesAddDelegate = value;
                this.m_aNameSpaceEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OptionsPagesAdd subscription whose delegate equals value.
        /// </summary>
        public void remove_OptionsPagesAdd(NameSpaceEvents_OptionsPagesAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // A null list counts as zero sinks.
                int count = (this.m_aNameSpaceEventsHelpers == null) ? 0 : this.m_aNameSpaceEventsHelpers.Count;
                int index = 0;
                // Guards the loop below, whose first pass reads index 0 before any bounds test;
                // with count 0, that read would fail.
                if (0 < count)
                {
                    // Written as an endless loop with exits at a match or after the last index,
                    // which gives the same effect as a for loop from 0 to count.
                    while (true)
                    {
                        // index is below count here, and the list has not been shortened yet, so
                        // the read is in range.
                        NameSpaceEvents_SinkHelper helper = (NameSpaceEvents_SinkHelper) this.m_aNameSpaceEventsHelpers[index];
                        if (((helper.m_OptionsPagesAddDelegate != null) && helper.m_OptionsPagesAddDelegate.Equals(value)))
                        {
                            this.m_aNameSpaceEventsHelpers.RemoveAt(index);
                            this.m_NameSpaceEventsCP.Unadvise(helper.m_dwCookie);
                            // count is at least 1 here, so this equals the == 1 test used by the
                            // other wrappers: the removed sink was the last one.
                            if (count <= 1)
                            {
                                this.m_NameSpaceEventsCP = null;
                                this.m_aNameSpaceEventsHelpers = null;
                            }
                            break;
                        }
                        // No match at this index; move on.
                        index++;
                        // Past the last original index with no match: leave without changing
                        // anything.
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Internal constructor; not callable from outside this assembly.
        /// </summary>
        internal NameSpace()
        {
        }

        /// <summary>
        /// GC.SuppressFinalize comes after the Finalize call, so the finalizer does not
        /// run a second time when the object is collected.
        /// </summary>
        public virtual void Dispose()
        {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the three OutlookBarGroups events; OutlookBarGroups sets one delegate per instance.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class OutlookBarGroupsEvents_SinkHelper : OutlookBarGroupsEvents
    {
        /// <summary>
        /// Set by add_BeforeGroupRemove.
        /// </summary>
        public OutlookBarGroupsEvents_BeforeGroupRemoveEventHandler m_BeforeGroupRemoveDelegate;
        /// <summary>
        /// Set by add_BeforeGroupAdd.
        /// </summary>
        public OutlookBarGroupsEvents_BeforeGroupAddEventHandler m_BeforeGroupAddDelegate;
        /// <summary>
        /// Set by add_GroupAdd.
        /// </summary>
        public OutlookBarGroupsEvents_GroupAddEventHandler m_GroupAddDelegate;
        /// <summary>
        /// Cookie from Advise on the OutlookBarGroups connection point.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Passes the group and the by-ref Cancel flag; a value the handler writes to Cancel flows
        /// back to the caller.
        /// </summary>
        public void BeforeGroupRemove(OutlookBarGroup Item, ref bool Cancel)
        {
            if (this.m_BeforeGroupRemoveDelegate != null)
            {
                this.m_BeforeGroupRemoveDelegate(Item, ref Cancel);
            }
        }

        /// <summary>
        /// Passes only the by-ref Cancel flag.
        /// </summary>
        public void BeforeGroupAdd(ref bool Cancel)
        {
            if (this.m_BeforeGroupAddDelegate != null)
            {
                this.m_BeforeGroupAddDelegate(ref Cancel);
            }
        }

        /// <summary>
        /// Passes the added group.
        /// </summary>
        public void GroupAdd(OutlookBarGroup Item)
        {
            if (this.m_GroupAddDelegate != null)
            {
                this.m_GroupAddDelegate(Item);
            }
        }

        /// <summary>
        /// Defaults; the creating add_ method fills in the cookie and one delegate.
        /// </summary>
        internal OutlookBarGroupsEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_BeforeGroupRemoveDelegate = null;
            this.m_BeforeGroupAddDelegate = null;
            this.m_GroupAddDelegate = null;
        }
    }

    /// <summary>
    /// Wrapper exposing the OutlookBarGroups events through one shared connection point and list.
    /// </summary>
    [Guid("00063056-0000-0000-c000-000000000046"), ClassInterface(ClassInterfaceType.None)]
    public class OutlookBarGroups : __OutlookBarGroups, OutlookBarGroupsEvents_Event
    {
        /// <summary>
        /// Sinks for all three events; null when none are advised.
        /// </summary>
        private ArrayList m_aOutlookBarGroupsEventsHelpers;
        /// <summary>
        /// Connection point, looked up on first subscription.
        /// </summary>
        private UCOMIConnectionPoint m_OutlookBarGroupsEventsCP;

        /// <summary>
        /// Lazy lookup shared by the three add_ methods.
        /// </summary>
        private void InitOutlookBarGroupsEvents()
        {
            UCOMIConnectionPoint ppCP = null;
            UCOMIConnectionPointContainer container = (UCOMIConnectionPointContainer) this;
            // IID for this lookup, given as a 16-byte array initializer.
            Guid riid = new Guid(new byte[] { 

                0x7b, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 0x46
             });
            container.FindConnectionPoint(ref riid, out ppCP);
            this.m_OutlookBarGroupsEventsCP = ppCP;
            this.m_aOutlookBarGroupsEventsHelpers = new ArrayList();
        }

        /// <summary>
        /// Subscribes a BeforeGroupRemove handler.
        /// </summary>
        public void add_BeforeGroupRemove(OutlookBarGroupsEvents_BeforeGroupRemoveEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarGroupsEventsCP == null)
                {
                    this.InitOutlookBarGroupsEvents();
                }
                OutlookBarGroupsEvents_SinkHelper helper = new OutlookBarGroupsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarGroupsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeGroupRemoveDelegate = value;
                this.m_aOutlookBarGroupsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one BeforeGroupRemove subscription, matching with Equals.
        /// </summary>
        public void remove_BeforeGroupRemove(OutlookBarGroupsEvents_BeforeGroupRemoveEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aOutlookBarGroupsEventsHelpers == null) ? 0 : this.m_aOutlookBarGroupsEventsHelpers.Count;
                int index = 0;
                // Skips the loop when there is nothing to search.
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarGroupsEvents_SinkHelper helper = (OutlookBarGroupsEvents_SinkHelper) this.m_aOutlookBarGroupsEventsHelpers[index];
                        if (((helper.m_BeforeGroupRemoveDelegate != null) && helper.m_BeforeGroupRemoveDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarGroupsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarGroupsEventsCP.Unadvise(helper.m_dwCookie);
                            // Last sink of any of the three events is gone, so the wrapper is
                            // reset.
                            if (count <= 1)
                            {
                                this.m_OutlookBarGroupsEventsCP = null;
                                this.m_aOutlookBarGroupsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a BeforeGroupAdd handler.
        /// </summary>
        public void add_BeforeGroupAdd(OutlookBarGroupsEvents_BeforeGroupAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarGroupsEventsCP == null)
                {
                    this.InitOutlookBarGroupsEvents();
                }
                OutlookBarGroupsEvents_SinkHelper helper = new OutlookBarGroupsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarGroupsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeGroupAddDelegate = value;
                this.m_aOutlookBarGroupsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one BeforeGroupAdd subscription; sinks for the other two events are skipped.
        /// </summary>
        public void remove_BeforeGroupAdd(OutlookBarGroupsEvents_BeforeGroupAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aOutlookBarGroupsEventsHelpers == null) ? 0 : this.m_aOutlookBarGroupsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarGroupsEvents_SinkHelper helper = (OutlookBarGroupsEvents_SinkHelper) this.m_aOutlookBarGroupsEventsHelpers[index];
                        if (((helper.m_BeforeGroupAddDelegate != null) && helper.m_BeforeGroupAddDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarGroupsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarGroupsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarGroupsEventsCP = null;
                                this.m_aOutlookBarGroupsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a GroupAdd handler.
        /// </summary>
        public void add_GroupAdd(OutlookBarGroupsEvents_GroupAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarGroupsEventsCP == null)
                {
                    this.InitOutlookBarGroupsEvents();
                }
                OutlookBarGroupsEvents_SinkHelper helper = new OutlookBarGroupsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarGroupsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_GroupAddDelegate = value;
                this.m_aOutlookBarGroupsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one GroupAdd subscription.
        /// </summary>
        public void remove_GroupAdd(OutlookBarGroupsEvents_GroupAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aOutlookBarGroupsEventsHelpers == null) ? 0 : this.m_aOutlookBarGroupsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarGroupsEvents_SinkHelper helper = (OutlookBarGroupsEvents_SinkHelper) this.m_aOutlookBarGroupsEventsHelpers[index];
                        if (((helper.m_GroupAddDelegate != null) && helper.m_GroupAddDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarGroupsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarGroupsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarGroupsEventsCP = null;
                                this.m_aOutlookBarGroupsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Internal constructor.
        /// </summary>
        internal OutlookBarGroups()
        {
        }

        /// <summary>
        /// Finalize through reflection, then SuppressFinalize.
        /// </summary>
        public virtual void Dispose()
        {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the two OutlookBarPane events.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class OutlookBarPaneEvents_SinkHelper : OutlookBarPaneEvents
    {
        /// <summary>
        /// Set by add_BeforeGroupSwitch.
        /// </summary>
        public OutlookBarPaneEvents_BeforeGroupSwitchEventHandler m_BeforeGroupSwitchDelegate;
        /// <summary>
        /// Set by add_BeforeNavigate.
        /// </summary>
        public OutlookBarPaneEvents_BeforeNavigateEventHandler m_BeforeNavigateDelegate;
        /// <summary>
        /// Cookie from Advise on the OutlookBarPane connection point.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Passes the target group and the by-ref Cancel flag.
        /// </summary>
        public void BeforeGroupSwitch(OutlookBarGroup Group, ref bool Cancel)
        {
            if (this.m_BeforeGroupSwitchDelegate != null)
            {
                this.m_BeforeGroupSwitchDelegate(Group, ref Cancel);
            }
        }

        /// <summary>
        /// Passes the shortcut and the by-ref Cancel flag.
        /// </summary>
        public void BeforeNavigate(OutlookBarShortcut Shortcut, ref bool Cancel)
        {
            if (this.m_BeforeNavigateDelegate != null)
            {
                this.m_BeforeNavigateDelegate(Shortcut, ref Cancel);
            }
        }

        /// <summary>
        /// Defaults; the creating add_ method fills in the cookie and one delegate.
        /// </summary>
        internal OutlookBarPaneEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_BeforeGroupSwitchDelegate = null;
            this.m_BeforeNavigateDelegate = null;
        }
    }

    /// <summary>
    /// Wrapper exposing the OutlookBarPane events through one connection point.
    /// </summary>
    [Guid("00063055-0000-0000-c000-000000000046"), ClassInterface(ClassInterfaceType.None)]
    public class OutlookBarPane : __OutlookBarPane, OutlookBarPaneEvents_Event
    {
        /// <summary>
        /// Sinks for both pane events.
        /// </summary>
        private ArrayList m_aOutlookBarPaneEventsHelpers;
        /// <summary>
        /// Connection point, looked up lazily.
        /// </summary>
        private UCOMIConnectionPoint m_OutlookBarPaneEventsCP;

        /// <summary>
        /// Lazy lookup called from either add_ method.
        /// </summary>
        private void InitOutlookBarPaneEvents()
        {
            UCOMIConnectionPoint ppCP = null;
            UCOMIConnectionPointContainer container = (UCOMIConnectionPointContainer) this;
            // IID for this lookup, given as a 16-byte array initializer.
            Guid riid = new Guid(new byte[] { 

                0x7a, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 0x46
             });
            container.FindConnectionPoint(ref riid, out ppCP);
            this.m_OutlookBarPaneEventsCP = ppCP;
            this.m_aOutlookBarPaneEventsHelpers = new ArrayList();
        }

        /// <summary>
        /// Subscribes a BeforeGroupSwitch handler.
        /// </summary>
        public void add_BeforeGroupSwitch(OutlookBarPaneEvents_BeforeGroupSwitchEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarPaneEventsCP == null)
                {
                    this.InitOutlookBarPaneEvents();
                }
                OutlookBarPaneEvents_SinkHelper helper = new OutlookBarPaneEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarPaneEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeGroupSwitchDelegate = value;
                this.m_aOutlookBarPaneEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one BeforeGroupSwitch subscription.
        /// </summary>
        public void remove_BeforeGroupSwitch(OutlookBarPaneEvents_BeforeGroupSwitchEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aOutlookBarPaneEventsHelpers == null) ? 0 : this.m_aOutlookBarPaneEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarPaneEvents_SinkHelper helper = (OutlookBarPaneEvents_SinkHelper) this.m_aOutlookBarPaneEventsHelpers[index];
                        if (((helper.m_BeforeGroupSwitchDelegate != null) && helper.m_BeforeGroupSwitchDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarPaneEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarPaneEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarPaneEventsCP = null;
                                this.m_aOutlookBarPaneEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a BeforeNavigate handler.
        /// </summary>
        public void add_BeforeNavigate(OutlookBarPaneEvents_BeforeNavigateEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarPaneEventsCP == null)
                {
                    this.InitOutlookBarPaneEvents();
                }
                OutlookBarPaneEvents_SinkHelper helper = new OutlookBarPaneEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarPaneEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeNavigateDelegate = value;
                this.m_aOutlookBarPaneEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one BeforeNavigate subscription; the reset happens only when it was the last
        /// pane sink.
        /// </summary>
        public void remove_BeforeNavigate(OutlookBarPaneEvents_BeforeNavigateEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aOutlookBarPaneEventsHelpers == null) ? 0 : this.m_aOutlookBarPaneEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarPaneEvents_SinkHelper helper = (OutlookBarPaneEvents_SinkHelper) this.m_aOutlookBarPaneEventsHelpers[index];
                        if (((helper.m_BeforeNavigateDelegate != null) && helper.m_BeforeNavigateDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarPaneEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarPaneEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarPaneEventsCP = null;
                                this.m_aOutlookBarPaneEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Internal constructor.
        /// </summary>
        internal OutlookBarPane()
        {
        }

        /// <summary>
        /// Finalize through reflection, then SuppressFinalize.
        /// </summary>
        public virtual void Dispose()
        {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the three OutlookBarShortcuts events.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class OutlookBarShortcutsEvents_SinkHelper : OutlookBarShortcutsEvents
    {
        /// <summary>
        /// Set by add_BeforeShortcutRemove.
        /// </summary>
        public OutlookBarShortcutsEvents_BeforeShortcutRemoveEventHandler m_BeforeShortcutRemoveDelegate;
        /// <summary>
        /// Set by add_BeforeShortcutAdd.
        /// </summary>
        public OutlookBarShortcutsEvents_BeforeShortcutAddEventHandler m_BeforeShortcutAddDelegate;
        /// <summary>
        /// Set by add_ShortcutAdd.
        /// </summary>
        public OutlookBarShortcutsEvents_ShortcutAddEventHandler m_ShortcutAddDelegate;
        /// <summary>
        /// Cookie from Advise on the OutlookBarShortcuts connection point.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Passes the shortcut and the by-ref Cancel flag.
        /// </summary>
        public void BeforeShortcutRemove(OutlookBarShortcut Item, ref bool Cancel)
        {
            if (this.m_BeforeShortcutRemoveDelegate != null)
            {
                this.m_BeforeShortcutRemoveDelegate(Item, ref Cancel);
            }
        }

        /// <summary>
        /// Passes only the by-ref Cancel flag.
        /// </summary>
        public void BeforeShortcutAdd(ref bool Cancel)
        {
            if (this.m_BeforeShortcutAddDelegate != null)
            {
                this.m_BeforeShortcutAddDelegate(ref Cancel);
            }
        }

        /// <summary>
        /// Passes the added shortcut.
        /// </summary>
        public void ShortcutAdd(OutlookBarShortcut Item)
        {
            if (this.m_ShortcutAddDelegate != null)
            {
                this.m_ShortcutAddDelegate(Item);
            }
        }

        /// <summary>
        /// Defaults; the creating add_ method fills in the cookie and one delegate.
        /// </summary>
        internal OutlookBarShortcutsEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_BeforeShortcutRemoveDelegate = null;
            this.m_BeforeShortcutAddDelegate = null;
            this.m_ShortcutAddDelegate = null;
        }
    }

    /// <summary>
    /// Wrapper exposing the OutlookBarShortcuts events through one connection point.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("00063057-0000-0000-c000-000000000046")]
    public class OutlookBarShortcuts : __OutlookBarShortcuts, OutlookBarShortcutsEvents_Event
    {
        /// <summary>
        /// Sinks for all three shortcut events.
        /// </summary>
        private ArrayList m_aOutlookBarShortcutsEventsHelpers;
        /// <summary>
        /// Connection point, looked up lazily.
        /// </summary>
        private UCOMIConnectionPoint m_OutlookBarShortcutsEventsCP;
        /// <summary>
        /// Lazy lookup shared by the three add_ methods.
        /// </summary>
        private void InitOutlookBarShortcutsEvents()
        {
            UCOMIConnectionPoint ppCP = null;
            UCOMIConnectionPointContainer container = (UCOMIConnectionPointContainer) this;
            // IID for this lookup, given as a 16-byte array initializer.
            Guid riid = new Guid(new byte[] { 

                0x7c, 0x30, 6, 0, 0, 0, 0, 0, 0xc0, 0, 0, 0, 0, 0, 0, 0x46
             });
            container.FindConnectionPoint(ref riid, out ppCP);
            this.m_OutlookBarShortcutsEventsCP = ppCP;
            this.m_aOutlookBarShortcutsEventsHelpers = new ArrayList();
        }

        /// <summary>
        /// Subscribes a BeforeShortcutRemove handler.
        /// </summary>
        public void add_BeforeShortcutRemove(OutlookBarShortcutsEvents_BeforeShortcutRemoveEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarShortcutsEventsCP == null)
                {
                    this.InitOutlookBarShortcutsEvents();
                }
                OutlookBarShortcutsEvents_SinkHelper helper = new OutlookBarShortcutsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarShortcutsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeShortcutRemoveDelegate = value;
                this.m_aOutlookBarShortcutsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one BeforeShortcutRemove subscription.
        /// </summary>
        public void remove_BeforeShortcutRemove(OutlookBarShortcutsEvents_BeforeShortcutRemoveEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aOutlookBarShortcutsEventsHelpers == null) ? 0 : this.m_aOutlookBarShortcutsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarShortcutsEvents_SinkHelper helper = (OutlookBarShortcutsEvents_SinkHelper) this.m_aOutlookBarShortcutsEventsHelpers[index];
                        if (((helper.m_BeforeShortcutRemoveDelegate != null) && helper.m_BeforeShortcutRemoveDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarShortcutsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarShortcutsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarShortcutsEventsCP = null;
                                this.m_aOutlookBarShortcutsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a BeforeShortcutAdd handler.
        /// </summary>
        public void add_BeforeShortcutAdd(OutlookBarShortcutsEvents_BeforeShortcutAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarShortcutsEventsCP == null)
                {
                    this.InitOutlookBarShortcutsEvents();
                }
                OutlookBarShortcutsEvents_SinkHelper helper = new OutlookBarShortcutsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarShortcutsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_BeforeShortcutAddDelegate = value;
                this.m_aOutlookBarShortcutsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one BeforeShortcutAdd subscription.
        /// </summary>
        public void remove_BeforeShortcutAdd(OutlookBarShortcutsEvents_BeforeShortcutAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aOutlookBarShortcutsEventsHelpers == null) ? 0 : this.m_aOutlookBarShortcutsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarShortcutsEvents_SinkHelper helper = (OutlookBarShortcutsEvents_SinkHelper) this.m_aOutlookBarShortcutsEventsHelpers[index];
                        if (((helper.m_BeforeShortcutAddDelegate != null) && helper.m_BeforeShortcutAddDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarShortcutsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarShortcutsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarShortcutsEventsCP = null;
                                this.m_aOutlookBarShortcutsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a ShortcutAdd handler.
        /// </summary>
        public void add_ShortcutAdd(OutlookBarShortcutsEvents_ShortcutAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_OutlookBarShortcutsEventsCP == null)
                {
                    this.InitOutlookBarShortcutsEvents();
                }
                OutlookBarShortcutsEvents_SinkHelper helper = new OutlookBarShortcutsEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_OutlookBarShortcutsEventsCP.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_ShortcutAddDelegate = value;
                this.m_aOutlookBarShortcutsEventsHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one ShortcutAdd subscription.
        /// </summary>
        public void remove_ShortcutAdd(OutlookBarShortcutsEvents_ShortcutAddEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aOutlookBarShortcutsEventsHelpers == null) ? 0 : this.m_aOutlookBarShortcutsEventsHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    while (true)
                    {
                        OutlookBarShortcutsEvents_SinkHelper helper = (OutlookBarShortcutsEvents_SinkHelper) this.m_aOutlookBarShortcutsEventsHelpers[index];
                        if (((helper.m_ShortcutAddDelegate != null) && helper.m_ShortcutAddDelegate.Equals(value)))
                        {
                            this.m_aOutlookBarShortcutsEventsHelpers.RemoveAt(index);
                            this.m_OutlookBarShortcutsEventsCP.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                this.m_OutlookBarShortcutsEventsCP = null;
                                this.m_aOutlookBarShortcutsEventsHelpers = null;
                            }
                            break;
                        }
                        index++;
                        if (index >= count)
                        {
                            break;
                        }
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }


        /// <summary>
        /// Internal constructor.
        /// </summary>
        internal OutlookBarShortcuts()
        {
        }

        /// <summary>
        /// Finalize through reflection, then SuppressFinalize.
        /// </summary>
        public virtual void Dispose()
        {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}

namespace Outlook
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;

    /// <summary>
    /// Wrapper for the post item COM class, exposing ItemEvents and ItemEvents_10 events through C#
    /// event accessors, like AppointmentItem.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None), GuidAttribute("0006103A-0000-0000-C000-000000000046")]
    public class PostItem : __PostItem, ItemEvents_Event, ItemEvents_10_Event
    {
        // The following events are supported:
        // event ItemEvents_BeforeAttachmentSaveEventHandler ItemEvents_Event.BeforeAttachmentSave
        // event ItemEvents_AttachmentReadEventHandler ItemEvents_Event.AttachmentRead
        // event ItemEvents_AttachmentAddEventHandler ItemEvents_Event.AttachmentAdd
        // event ItemEvents_BeforeCheckNamesEventHandler ItemEvents_Event.BeforeCheckNames
        // event ItemEvents_WriteEventHandler ItemEvents_Event.Write
        // event ItemEvents_SendEventHandler ItemEvents_Event.Send
        // event ItemEvents_ReplyAllEventHandler ItemEvents_Event.ReplyAll
        // event ItemEvents_ReplyEventHandler ItemEvents_Event.Reply
        // event ItemEvents_ReadEventHandler ItemEvents_Event.Read
        // event ItemEvents_PropertyChangeEventHandler ItemEvents_Event.PropertyChange
        // event ItemEvents_CloseEventHandler ItemEvents_Event.Close
        // event ItemEvents_ForwardEventHandler ItemEvents_Event.Forward
        // event ItemEvents_CustomPropertyChangeEventHandler ItemEvents_Event.CustomPropertyChange
        // event ItemEvents_CustomActionEventHandler ItemEvents_Event.CustomAction
        // event ItemEvents_OpenEventHandler ItemEvents_Event.Open
        private ArrayList m_aItemEventsHelpers = null;
        /// <summary>
        /// ItemEvents connection point; the explicit null initializer matches the default.
        /// </summary>
        private UCOMIConnectionPoint m_ItemEventsCP = null;
        /// <summary>
        /// Looks up the ItemEvents connection point and starts an empty list.
        /// </summary>
        private void InitItemEvents()
        {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
            // Same value as the Guid attribute on the ItemEvents interface declared below, built
            // here from its numeric parts.
            Guid tmpGuid = new Guid(0x0006303A, 0x0000, 0x0000, 0xC0, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x46);
            cpc.FindConnectionPoint(ref tmpGuid, out tmpConnectionPoint);
            m_ItemEventsCP = tmpConnectionPoint;
            m_aItemEventsHelpers = new ArrayList();
        }
        /// <summary>
        /// Declared without new, so it does not hide anything; it still gives one sink per +=.
        /// </summary>
        public virtual event ItemEvents_BeforeAttachmentSaveEventHandler BeforeAttachmentSave
        {
            add
            {
                lock(this)
                {
                    // Lazy init on first subscription, or after the last ItemEvents sink was
                    // removed.
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    // The cookie local is not initialized, because out guarantees Advise assigns
                    // it.
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_BeforeAttachmentSaveDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    // A null list gives a count of zero, so the loop does nothing.
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_BeforeAttachmentSaveDelegate != null &&
                            tmpSinkHelper.m_BeforeAttachmentSaveDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            // The count was taken before RemoveAt, so 1 means the list is now
                            // empty and the wrapper resets.
                            if (helperCount == 1)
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
        /// AttachmentRead subscription on the ItemEvents interface.
        /// </summary>
        public virtual event ItemEvents_AttachmentReadEventHandler AttachmentRead
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_AttachmentReadDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_AttachmentReadDelegate != null &&
                            tmpSinkHelper.m_AttachmentReadDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// AttachmentAdd subscription.
        /// </summary>
        public virtual event ItemEvents_AttachmentAddEventHandler AttachmentAdd
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_AttachmentAddDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_AttachmentAddDelegate != null &&
                            tmpSinkHelper.m_AttachmentAddDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// BeforeCheckNames subscription, with a by-ref Cancel flag.
        /// </summary>
        public virtual event ItemEvents_BeforeCheckNamesEventHandler BeforeCheckNames
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_BeforeCheckNamesDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_BeforeCheckNamesDelegate != null &&
                            tmpSinkHelper.m_BeforeCheckNamesDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// Write subscription, with a by-ref Cancel flag.
        /// </summary>
        public virtual event ItemEvents_WriteEventHandler Write
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_WriteDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_WriteDelegate != null &&
                            tmpSinkHelper.m_WriteDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// Send subscription, with a by-ref Cancel flag.
        /// </summary>
        public virtual event ItemEvents_SendEventHandler Send
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_SendDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_SendDelegate != null &&
                            tmpSinkHelper.m_SendDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// ReplyAll subscription.
        /// </summary>
        public virtual event ItemEvents_ReplyAllEventHandler ReplyAll
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReplyAllDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_ReplyAllDelegate != null &&
                            tmpSinkHelper.m_ReplyAllDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// Reply is marked new, so it hides an inherited member named Reply.
        /// </summary>
        public virtual new event ItemEvents_ReplyEventHandler Reply
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReplyDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_ReplyDelegate != null &&
                            tmpSinkHelper.m_ReplyDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// Read subscription; the handler takes no arguments.
        /// </summary>
        public virtual event ItemEvents_ReadEventHandler Read
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReadDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_ReadDelegate != null &&
                            tmpSinkHelper.m_ReadDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// PropertyChange subscription; the handler receives the property name.
        /// </summary>
        public virtual event ItemEvents_PropertyChangeEventHandler PropertyChange
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_PropertyChangeDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_PropertyChangeDelegate != null &&
                            tmpSinkHelper.m_PropertyChangeDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// Close is marked new, hiding an inherited member named Close.
        /// </summary>
        public virtual new event ItemEvents_CloseEventHandler Close
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CloseDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_CloseDelegate != null &&
                            tmpSinkHelper.m_CloseDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// Forward is marked new, hiding an inherited member named Forward.
        /// </summary>
        public virtual new event ItemEvents_ForwardEventHandler Forward
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ForwardDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_ForwardDelegate != null &&
                            tmpSinkHelper.m_ForwardDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// CustomPropertyChange subscription.
        /// </summary>
        public virtual event ItemEvents_CustomPropertyChangeEventHandler CustomPropertyChange
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CustomPropertyChangeDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_CustomPropertyChangeDelegate != null &&
                            tmpSinkHelper.m_CustomPropertyChangeDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// CustomAction subscription, the three-argument handler.
        /// </summary>
        public virtual event ItemEvents_CustomActionEventHandler CustomAction
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CustomActionDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_CustomActionDelegate != null &&
                            tmpSinkHelper.m_CustomActionDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// Open subscription, the last ItemEvents event.
        /// </summary>
        public virtual event ItemEvents_OpenEventHandler Open
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEventsCP == null) InitItemEvents();
                    ItemEvents_SinkHelper tmpSinkHelper = new ItemEvents_SinkHelper();
                    int tmpCookie;
                    m_ItemEventsCP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_OpenDelegate = value;
                    m_aItemEventsHelpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEventsHelpers == null) ? 0 : m_aItemEventsHelpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_SinkHelper tmpSinkHelper =
                            (ItemEvents_SinkHelper)m_aItemEventsHelpers[i];
                        if (tmpSinkHelper.m_OpenDelegate != null &&
                            tmpSinkHelper.m_OpenDelegate.Equals(value))
                        {
                            m_aItemEventsHelpers.RemoveAt(i);
                            m_ItemEventsCP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        // The following events are supported:
        // event ItemEvents_10_BeforeDeleteEventHandler ItemEvents_10_Event.BeforeDelete
        // event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_Event.BeforeAttachmentSave
        // event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_Event.AttachmentRead
        // event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_Event.AttachmentAdd
        // event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_Event.BeforeCheckNames
        // event ItemEvents_10_WriteEventHandler ItemEvents_10_Event.Write
        // event ItemEvents_10_SendEventHandler ItemEvents_10_Event.Send
        // event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_Event.ReplyAll
        // event ItemEvents_10_ReplyEventHandler ItemEvents_10_Event.Reply
        // event ItemEvents_10_ReadEventHandler ItemEvents_10_Event.Read
        // event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_Event.PropertyChange
        // event ItemEvents_10_CloseEventHandler ItemEvents_10_Event.Close
        // event ItemEvents_10_ForwardEventHandler ItemEvents_10_Event.Forward
        // event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_Event.CustomPropertyChange
        // event ItemEvents_10_CustomActionEventHandler ItemEvents_10_Event.CustomAction
        // event ItemEvents_10_OpenEventHandler ItemEvents_10_Event.Open
        private ArrayList m_aItemEvents_10Helpers = null;
        /// <summary>
        /// ItemEvents_10 connection point; null until the first _10 subscription.
        /// </summary>
        private UCOMIConnectionPoint m_ItemEvents_10CP = null;
        /// <summary>
        /// Looks up the _10 connection point, separately from InitItemEvents.
        /// </summary>
        private void InitItemEvents_10()
        {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            UCOMIConnectionPointContainer cpc = (UCOMIConnectionPointContainer)this;
            // Same value as the Guid attribute on the ItemEvents_10 interface declared below.
            Guid tmpGuid = new Guid(0x0006302B, 0x0000, 0x0000, 0xC0, 0x00, 0x00, 0x00, 0x00, 0x00, 0x00, 0x46);
            cpc.FindConnectionPoint(ref tmpGuid, out tmpConnectionPoint);
            m_ItemEvents_10CP = tmpConnectionPoint;
            m_aItemEvents_10Helpers = new ArrayList();
        }
        /// <summary>
        /// BeforeDelete, which only ItemEvents_10 has; its delegate returns void.
        /// </summary>
        public virtual event ItemEvents_10_BeforeDeleteEventHandler BeforeDelete
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_BeforeDeleteDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_BeforeDeleteDelegate != null &&
                            tmpSinkHelper.m_BeforeDeleteDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 BeforeAttachmentSave, prefixed to avoid clashing with the ItemEvents event of the
        /// same name.
        /// </summary>
        public virtual event ItemEvents_10_BeforeAttachmentSaveEventHandler ItemEvents_10_BeforeAttachmentSave
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_BeforeAttachmentSaveDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_BeforeAttachmentSaveDelegate != null &&
                            tmpSinkHelper.m_BeforeAttachmentSaveDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 AttachmentRead; the handler's int result goes back as the HRESULT.
        /// </summary>
        public virtual event ItemEvents_10_AttachmentReadEventHandler ItemEvents_10_AttachmentRead
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_AttachmentReadDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_AttachmentReadDelegate != null &&
                            tmpSinkHelper.m_AttachmentReadDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 AttachmentAdd.
        /// </summary>
        public virtual event ItemEvents_10_AttachmentAddEventHandler ItemEvents_10_AttachmentAdd
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_AttachmentAddDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_AttachmentAddDelegate != null &&
                            tmpSinkHelper.m_AttachmentAddDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 BeforeCheckNames.
        /// </summary>
        public virtual event ItemEvents_10_BeforeCheckNamesEventHandler ItemEvents_10_BeforeCheckNames
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_BeforeCheckNamesDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_BeforeCheckNamesDelegate != null &&
                            tmpSinkHelper.m_BeforeCheckNamesDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 Write.
        /// </summary>
        public virtual event ItemEvents_10_WriteEventHandler ItemEvents_10_Write
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_WriteDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_WriteDelegate != null &&
                            tmpSinkHelper.m_WriteDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 Send.
        /// </summary>
        public virtual event ItemEvents_10_SendEventHandler ItemEvents_10_Send
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_SendDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_SendDelegate != null &&
                            tmpSinkHelper.m_SendDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 ReplyAll.
        /// </summary>
        public virtual event ItemEvents_10_ReplyAllEventHandler ItemEvents_10_ReplyAll
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReplyAllDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_ReplyAllDelegate != null &&
                            tmpSinkHelper.m_ReplyAllDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 Reply.
        /// </summary>
        public virtual event ItemEvents_10_ReplyEventHandler ItemEvents_10_Reply
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReplyDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_ReplyDelegate != null &&
                            tmpSinkHelper.m_ReplyDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 Read.
        /// </summary>
        public virtual event ItemEvents_10_ReadEventHandler ItemEvents_10_Read
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ReadDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_ReadDelegate != null &&
                            tmpSinkHelper.m_ReadDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 PropertyChange.
        /// </summary>
        public virtual event ItemEvents_10_PropertyChangeEventHandler ItemEvents_10_PropertyChange
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_PropertyChangeDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_PropertyChangeDelegate != null &&
                            tmpSinkHelper.m_PropertyChangeDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 Close.
        /// </summary>
        public virtual event ItemEvents_10_CloseEventHandler ItemEvents_10_Close
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CloseDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_CloseDelegate != null &&
                            tmpSinkHelper.m_CloseDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 Forward.
        /// </summary>
        public virtual event ItemEvents_10_ForwardEventHandler ItemEvents_10_Forward
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_ForwardDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_ForwardDelegate != null &&
                            tmpSinkHelper.m_ForwardDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 CustomPropertyChange.
        /// </summary>
        public virtual event ItemEvents_10_CustomPropertyChangeEventHandler ItemEvents_10_CustomPropertyChange
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CustomPropertyChangeDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_CustomPropertyChangeDelegate != null &&
                            tmpSinkHelper.m_CustomPropertyChangeDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 CustomAction.
        /// </summary>
        public virtual event ItemEvents_10_CustomActionEventHandler ItemEvents_10_CustomAction
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_CustomActionDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_CustomActionDelegate != null &&
                            tmpSinkHelper.m_CustomActionDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// _10 Open.
        /// </summary>
        public virtual event ItemEvents_10_OpenEventHandler ItemEvents_10_Open
        {
            add
            {
                lock(this)
                {
                    if (m_ItemEvents_10CP == null) InitItemEvents_10();
                    ItemEvents_10_SinkHelper tmpSinkHelper = new ItemEvents_10_SinkHelper();
                    int tmpCookie;
                    m_ItemEvents_10CP.Advise(tmpSinkHelper,out tmpCookie);
                    tmpSinkHelper.m_dwCookie = tmpCookie;
                    tmpSinkHelper.m_OpenDelegate = value;
                    m_aItemEvents_10Helpers.Add(tmpSinkHelper);
                }
            }
            remove
            {
                lock(this)
                {
                    int helperCount = (m_aItemEvents_10Helpers == null) ? 0 : m_aItemEvents_10Helpers.Count;
                    for (int i = 0;i < helperCount;i++)
                    {
                        ItemEvents_10_SinkHelper tmpSinkHelper =
                            (ItemEvents_10_SinkHelper)m_aItemEvents_10Helpers[i];
                        if (tmpSinkHelper.m_OpenDelegate != null &&
                            tmpSinkHelper.m_OpenDelegate.Equals(value))
                        {
                            m_aItemEvents_10Helpers.RemoveAt(i);
                            m_ItemEvents_10CP.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (helperCount == 1)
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
        /// Internal constructor.
        /// </summary>
        internal PostItem()
        {
        }

        /// <summary>
        /// Unlike the other wrappers, this calls only SuppressFinalize; Finalize is not invoked
        /// here, and the GC will not call it later for this object.
        /// </summary>
        public virtual void Dispose()
        {
            GC.SuppressFinalize(this);
        }
    }
}

namespace Outlook
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// Imported COM interface for a collection of address lists; each member's DispId is the ID the
    /// runtime uses to reach it on the COM object.
    /// </summary>
    [Guid("00063048-0000-0000-C000-000000000046"), ComImport, TypeLibType(0x1040)]
    public interface AddressLists
    {
        [DispId(0xf000)]
        _Application Application { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf000)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0xf00a)]
        Outlook.OlObjectClass Class { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf00a)] get; }
        [DispId(0xf00b)]
        Outlook._NameSpace Session { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf00b)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0xf001)]
        object Parent { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf001)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        /// <summary>
        /// DispId 80 is the Count property, which is read-only.
        /// </summary>
        [DispId(80)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(80)] get; }
        /// <summary>
        /// Index is marshaled as a VARIANT, so any value that fits one is passed through, and the
        /// COM side decides what it accepts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x51)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Outlook.AddressList Item([MarshalAs(UnmanagedType.Struct), In] object Index);
    }

    /// <summary>
    /// InterfaceType((short)2) is ComInterfaceType.InterfaceIsIDispatch: a pure dispinterface, so
    /// the source reaches its events through IDispatch::Invoke by DISPID.
    /// </summary>
    [Guid("0006304E-0000-0000-C000-000000000046"), TypeLibType(0x1000), InterfaceType((short) 2), ComImport]
    public interface ApplicationEvents
    {
        /// <summary>
        /// The DISPID, not the method name, is what the source uses to pick this event.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf002), PreserveSig]
        void ItemSend([MarshalAs(UnmanagedType.IDispatch), In] object Item, [In] ref bool Cancel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf003), PreserveSig]
        void NewMail();
        [DispId(0xf004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void Reminder([MarshalAs(UnmanagedType.IDispatch), In] object Item);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf005), PreserveSig]
        void OptionsPagesAdd([In, MarshalAs(UnmanagedType.Interface)] Outlook.PropertyPages Pages);
        [DispId(0xf006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void Startup();
        [DispId(0xf007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void Quit();
    }

    /// <summary>
    /// The same DISPIDs as ApplicationEvents for the first six events, declared to return int
    /// marshaled as an HRESULT; the three events added at the end return void.
    /// </summary>
    [Guid("0006300E-0000-0000-C000-000000000046"), TypeLibType(0x1000), InterfaceType((short) 2), ComImport]
    public interface ApplicationEvents_10
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf002), PreserveSig]
        [return: MarshalAs(UnmanagedType.Error)]
        int ItemSend([MarshalAs(UnmanagedType.IDispatch), In] object Item, [In] ref bool Cancel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf003), PreserveSig]
        [return: MarshalAs(UnmanagedType.Error)]
        int NewMail();
        [DispId(0xf004), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Error)]
        int Reminder([MarshalAs(UnmanagedType.IDispatch), In] object Item);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        [DispId(0xf005)]
        [return: MarshalAs(UnmanagedType.Error)]
        int OptionsPagesAdd([In, MarshalAs(UnmanagedType.Interface)] Outlook.PropertyPages Pages);
        [DispId(0xf006), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Error)]
        int Startup();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf007)]
        [return: MarshalAs(UnmanagedType.Error)]
        int Quit();
        /// <summary>
        /// The void-returning event appended to the _10 interface, with its own DISPID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa6a), PreserveSig]
        void AdvancedSearchComplete([In, MarshalAs(UnmanagedType.Interface)] Outlook.Search SearchObject);
        [DispId(0xfa6b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void AdvancedSearchStopped([In, MarshalAs(UnmanagedType.Interface)] Outlook.Search SearchObject);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa90), PreserveSig]
        void MAPILogonComplete();
    }

    /// <summary>
    /// ComVisible(false) keeps the delegate type out of what COM sees; it is used only on the
    /// managed side.
    /// </summary>
    [ComVisible(false)]
    public delegate void ApplicationEvents_10_AdvancedSearchCompleteEventHandler([In] Outlook.Search SearchObject);

    [ComVisible(false)]
    public delegate void ApplicationEvents_10_AdvancedSearchStoppedEventHandler([In] Outlook.Search SearchObject);

    /// <summary>
    /// Returns int to match the HRESULT-returning ItemSend on ApplicationEvents_10.
    /// </summary>
    [ComVisible(false)]
    public delegate int ApplicationEvents_10_ItemSendEventHandler([In] object Item, [In] ref bool Cancel);

    [ComVisible(false)]
    public delegate void ApplicationEvents_10_MAPILogonCompleteEventHandler();

    [ComVisible(false)]
    public delegate int ApplicationEvents_10_NewMailEventHandler();

    [ComVisible(false)]
    public delegate int ApplicationEvents_10_OptionsPagesAddEventHandler([In] Outlook.PropertyPages Pages);

    [ComVisible(false)]
    public delegate int ApplicationEvents_10_QuitEventHandler();

    [ComVisible(false)]
    public delegate int ApplicationEvents_10_ReminderEventHandler([In] object Item);

    [ComVisible(false)]
    public delegate int ApplicationEvents_10_StartupEventHandler();

    /// <summary>
    /// Void-returning counterpart for the older ApplicationEvents interface.
    /// </summary>
    [ComVisible(false)]
    public delegate void ApplicationEvents_ItemSendEventHandler([In] object Item, [In] ref bool Cancel);

    [ComVisible(false)]
    public delegate void ApplicationEvents_NewMailEventHandler();

    [ComVisible(false)]
    public delegate void ApplicationEvents_OptionsPagesAddEventHandler([In] Outlook.PropertyPages Pages);

    [ComVisible(false)]
    public delegate void ApplicationEvents_QuitEventHandler();

    [ComVisible(false)]
    public delegate void ApplicationEvents_ReminderEventHandler([In] object Item);

    [ComVisible(false)]
    public delegate void ApplicationEvents_StartupEventHandler();

    /// <summary>
    /// Imported interface for one attachment; the property DISPIDs route each getter and setter to
    /// the COM object.
    /// </summary>
    [ComImport, TypeLibType(0x1040), Guid("00063007-0000-0000-C000-000000000046")]
    public interface Attachment
    {
        [DispId(0xf000)]
        _Application Application { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0xf000), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0xf00a)]
        Outlook.OlObjectClass Class { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf00a)] get; }
        [DispId(0xf00b)]
        Outlook._NameSpace Session { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf00b)] get; }
        [DispId(0x71)]
        object Parent { [return: MarshalAs(UnmanagedType.IDispatch)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x71)] get; }
        /// <summary>
        /// DisplayName is one of two properties here with both a getter and a setter; in COM the
        /// get and put share one DISPID.
        /// </summary>
        [DispId(0x3001)]
        string DisplayName { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3001)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3001)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x3704)]
        string FileName { [DispId(0x3704), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x5b)]
        int Index { [DispId(0x5b), MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Returned as a raw IUnknown reference.
        /// </summary>
        [DispId(0xf100)]
        object MAPIOBJECT { [DispId(0xf100), TypeLibFunc((short) 0x40), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IUnknown)] get; }
        [DispId(0x3708)]
        string PathName { [DispId(0x3708), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Position is the other read-write property.
        /// </summary>
        [DispId(0x72)]
        int Position { [DispId(0x72), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x72), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x3705)]
        Outlook.OlAttachmentType Type { [DispId(0x3705), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x69), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete();
        /// <summary>
        /// Path goes to COM as a BSTR; how an empty or invalid path is handled is up to the COM
        /// object.
        /// </summary>
        [DispId(0x68), MethodImpl(MethodImplOptions.InternalCall)]
        void SaveAsFile([MarshalAs(UnmanagedType.BStr), In] string Path);
    }

    /// <summary>
    /// Imported interface for an item's attachment collection.
    /// </summary>
    [ComImport, Guid("0006303C-0000-0000-C000-000000000046"), TypeLibType(0x1040)]
    public interface Attachments
    {
        [DispId(0xf000)]
        _Application Application { [DispId(0xf000), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0xf00a)]
        Outlook.OlObjectClass Class { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf00a)] get; }
        [DispId(0xf00b)]
        Outlook._NameSpace Session { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0xf00b), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0xf001)]
        object Parent { [return: MarshalAs(UnmanagedType.IDispatch)] [DispId(0xf001), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(80)]
        int Count { [DispId(80), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x51), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Outlook.Attachment Item([MarshalAs(UnmanagedType.Struct), In] object Index);
        /// <summary>
        /// Source is required; Type, Position and DisplayName are optional VARIANTs; all four are
        /// passed as object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x65)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Outlook.Attachment Add([MarshalAs(UnmanagedType.Struct), In] object Source, [MarshalAs(UnmanagedType.Struct), In, Optional] object Type, [MarshalAs(UnmanagedType.Struct), Optional, In] object Position, [Optional, In, MarshalAs(UnmanagedType.Struct)] object DisplayName);
        /// <summary>
        /// Remove takes the numeric position as an int, not a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x54)]
        void Remove([In] int Index);
    }

    /// <summary>
    /// Because this interface is named Exception and lives in namespace Outlook, the bare name
    /// Exception in this namespace means this type; code here that means System.Exception must
    /// qualify it.
    /// </summary>
    [Guid("0006304D-0000-0000-C000-000000000046"), TypeLibType(0x1040), ComImport]
    public interface Exception
    {
        [DispId(0xf000)]
        _Application Application { [DispId(0xf000), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0xf00a)]
        Outlook.OlObjectClass Class { [DispId(0xf00a), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0xf00b)]
        Outlook._NameSpace Session { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf00b)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0xf001)]
        object Parent { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf001)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(0x2001)]
        Outlook._AppointmentItem AppointmentItem { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2001)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x2002)]
        bool Deleted { [DispId(0x2002), MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// The DateTime result is marshaled from a COM date value.
        /// </summary>
        [DispId(0x2000)]
        DateTime OriginalDate { [DispId(0x2000), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0xfa09)]
        Outlook.ItemProperties ItemProperties { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0xfa09), MethodImpl(MethodImplOptions.InternalCall)] get; }
    }

    /// <summary>
    /// Collection of Exception objects; Item takes a VARIANT index.
    /// </summary>
    [Guid("0006304C-0000-0000-C000-000000000046"), TypeLibType(0x1040), ComImport]
    public interface Exceptions
    {
        [DispId(0xf000)]
        _Application Application { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0xf000), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0xf00a)]
        Outlook.OlObjectClass Class { [DispId(0xf00a), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0xf00b)]
        Outlook._NameSpace Session { [DispId(0xf00b), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0xf001)]
        object Parent { [DispId(0xf001), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
        [DispId(80)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(80)] get; }
        [DispId(0x51), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Outlook.Exception Item([MarshalAs(UnmanagedType.Struct), In] object Index);
    }

    /// <summary>
    /// Dispinterface for explorer window events, all returning void.
    /// </summary>
    [Guid("0006304F-0000-0000-C000-000000000046"), ComImport, InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface ExplorerEvents
    {
        [DispId(0xf001), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Activate();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0xf002)]
        void FolderSwitch();
        /// <summary>
        /// NewFolder arrives as IDispatch, followed by the by-ref Cancel flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0xf003)]
        void BeforeFolderSwitch([MarshalAs(UnmanagedType.IDispatch), In] object NewFolder, [In] ref bool Cancel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0xf004)]
        void ViewSwitch();
        /// <summary>
        /// NewView arrives as a VARIANT rather than an interface pointer.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf005)]
        void BeforeViewSwitch([MarshalAs(UnmanagedType.Struct), In] object NewView, [In] ref bool Cancel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0xf006)]
        void Deactivate();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf007)]
        void SelectionChange();
        [PreserveSig, DispId(0xf008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Close();
    }
}

#pragma warning disable 108

  namespace Outlook
  {
    /// <summary>
    /// Its GUID matches the IID that PostItem.InitItemEvents passes to FindConnectionPoint, so
    /// ItemEvents_SinkHelper objects implementing this interface are what that connection point
    /// accepts.
    /// </summary>
    [ComImport]
    [GuidAttribute("0006303A-0000-0000-C000-000000000046")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface ItemEvents
    {
      /// <summary>
      /// MethodImplOptions combines PreserveSig and InternalCall into one value.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f003)]
      void Open(
        [In]ref bool Cancel);
 
      /// <summary>
      /// Action and Response both arrive as IDispatch objects.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f006)]
      void CustomAction([MarshalAs(UnmanagedType.IDispatch)][In]object Action, [MarshalAs(UnmanagedType.IDispatch)][In]object Response, [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f008)]
      void CustomPropertyChange([MarshalAs(UnmanagedType.BStr)][In]string Name);
 
      /// <summary>
      /// The parameter has the same name as the method; it is the forward item, passed as
      /// IDispatch.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f468)]
      void Forward([MarshalAs(UnmanagedType.IDispatch)][In]object Forward, [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f004)]
      void Close(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f009)]
      void PropertyChange([MarshalAs(UnmanagedType.BStr)][In]string Name);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f001)]
      void Read();
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f466)]
      void Reply([MarshalAs(UnmanagedType.IDispatch)][In]object Response, [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f467)]
      void ReplyAll([MarshalAs(UnmanagedType.IDispatch)][In]object Response, [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f005)]
      void Send(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f002)]
      void Write(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f00a)]
      void BeforeCheckNames(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f00b)]
      void AttachmentAdd([MarshalAs(UnmanagedType.Interface)][In]Attachment Attachment);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f00c)]
      void AttachmentRead([MarshalAs(UnmanagedType.Interface)][In]Attachment Attachment);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f00d)]
      void BeforeAttachmentSave([MarshalAs(UnmanagedType.Interface)][In]Attachment Attachment, [In]ref bool Cancel);
    }

    /// <summary>
    /// Single-event dispinterface, implemented by InspectorsEvents_SinkHelper for
    /// Inspectors.add_NewInspector.
    /// </summary>
    [ComImport]
    [GuidAttribute("00063079-0000-0000-C000-000000000046")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface InspectorsEvents
    {
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f001)]
      void NewInspector([MarshalAs(UnmanagedType.Interface)][In]_Inspector Inspector);
    }

    /// <summary>
    /// The same DISPIDs as ItemEvents. Every method except BeforeDelete returns an int marshaled as
    /// an HRESULT, which is why the _10 sink methods and delegates return int.
    /// </summary>
    [ComImport]
    [GuidAttribute("0006302B-0000-0000-C000-000000000046")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface ItemEvents_10
    {
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f003)]
      [return : MarshalAs(UnmanagedType.Error)]
      int Open(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f006)]
      [return : MarshalAs(UnmanagedType.Error)]
      int CustomAction([MarshalAs(UnmanagedType.IDispatch)][In]object Action, [MarshalAs(UnmanagedType.IDispatch)][In]object Response, [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f008)]
      [return : MarshalAs(UnmanagedType.Error)]
      int CustomPropertyChange([MarshalAs(UnmanagedType.BStr)][In]string Name);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f468)]
      [return : MarshalAs(UnmanagedType.Error)]
      int Forward([MarshalAs(UnmanagedType.IDispatch)][In]object Forward, [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f004)]
      [return : MarshalAs(UnmanagedType.Error)]
      int Close(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f009)]
      [return : MarshalAs(UnmanagedType.Error)]
      int PropertyChange([MarshalAs(UnmanagedType.BStr)][In]string Name);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f001)]
      [return : MarshalAs(UnmanagedType.Error)]
      int Read();
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f466)]
      [return : MarshalAs(UnmanagedType.Error)]
      int Reply([MarshalAs(UnmanagedType.IDispatch)][In]object Response, [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f467)]
      [return : MarshalAs(UnmanagedType.Error)]
      int ReplyAll([MarshalAs(UnmanagedType.IDispatch)][In]object Response, [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f005)]
      [return : MarshalAs(UnmanagedType.Error)]
      int Send(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f002)]
      [return : MarshalAs(UnmanagedType.Error)]
      int Write(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f00a)]
      [return : MarshalAs(UnmanagedType.Error)]
      int BeforeCheckNames(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f00b)]
      [return : MarshalAs(UnmanagedType.Error)]
      int AttachmentAdd([MarshalAs(UnmanagedType.Interface)][In]Attachment Attachment);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f00c)]
      [return : MarshalAs(UnmanagedType.Error)]
      int AttachmentRead([MarshalAs(UnmanagedType.Interface)][In]Attachment Attachment);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f00d)]
      [return : MarshalAs(UnmanagedType.Error)]
      int BeforeAttachmentSave([MarshalAs(UnmanagedType.Interface)][In]Attachment Attachment, [In]ref bool Cancel);
 
      /// <summary>
      /// Present only on the _10 interface and returns void, so
      /// ItemEvents_10_BeforeDeleteEventHandler returns void as well.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000FA75)]
      void BeforeDelete([MarshalAs(UnmanagedType.IDispatch)][In]object Item, [In]ref bool Cancel);
    }

    /// <summary>
    /// Its GUID is the string InitInspectorEvents_10 uses, tying InspectorEvents_10_SinkHelper to
    /// that connection point.
    /// </summary>
    [ComImport]
    [GuidAttribute("0006302A-0000-0000-C000-000000000046")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface InspectorEvents_10
    {
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000F001)]
      [return : MarshalAs(UnmanagedType.Error)]
      int Activate();
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000F006)]
      [return : MarshalAs(UnmanagedType.Error)]
      int Deactivate();
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000F008)]
      [return : MarshalAs(UnmanagedType.Error)]
      int Close();
 
      /// <summary>
      /// The four Before* window events take a by-ref Cancel flag and return an HRESULT.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000FA11)]
      [return : MarshalAs(UnmanagedType.Error)]
      int BeforeMaximize(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000FA12)]
      [return : MarshalAs(UnmanagedType.Error)]
      int BeforeMinimize(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000FA13)]
      [return : MarshalAs(UnmanagedType.Error)]
      int BeforeMove(
        [In]ref bool Cancel);
 
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000FA14)]
      [return : MarshalAs(UnmanagedType.Error)]
      int BeforeSize(
        [In]ref bool Cancel);
    }

    /// <summary>
    /// Delegate types for the ItemEvents sink fields; each mirrors one interface method's
    /// parameters.
    /// </summary>
    [ComVisible(false)]
    public delegate void ItemEvents_OpenEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate void ItemEvents_CustomActionEventHandler([In]object Action, [In]object Response, [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate void ItemEvents_CustomPropertyChangeEventHandler([In]string Name);

    [ComVisible(false)]
    public delegate void ItemEvents_ForwardEventHandler([In]object Forward, [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate void ItemEvents_CloseEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate void ItemEvents_PropertyChangeEventHandler([In]string Name);

    [ComVisible(false)]
    public delegate void ItemEvents_ReadEventHandler();

    [ComVisible(false)]
    public delegate void ItemEvents_ReplyEventHandler([In]object Response, [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate void ItemEvents_ReplyAllEventHandler([In]object Response, [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate void ItemEvents_SendEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate void ItemEvents_WriteEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate void ItemEvents_BeforeCheckNamesEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate void ItemEvents_AttachmentAddEventHandler([In]Attachment Attachment);

    [ComVisible(false)]
    public delegate void ItemEvents_AttachmentReadEventHandler([In]Attachment Attachment);

    [ComVisible(false)]
    public delegate void ItemEvents_BeforeAttachmentSaveEventHandler([In]Attachment Attachment, [In]ref bool Cancel);

    /// <summary>
    /// Delegate for NewInspector; the inspector is passed as received.
    /// </summary>
    [ComVisible(false)]
    public delegate void InspectorsEvents_NewInspectorEventHandler([In]_Inspector Inspector);

    /// <summary>
    /// The InspectorEvents delegates take no arguments and return void.
    /// </summary>
    [ComVisible(false)]
    public delegate void InspectorEvents_ActivateEventHandler();

    [ComVisible(false)]
    public delegate void InspectorEvents_CloseEventHandler();

    [ComVisible(false)]
    public delegate void InspectorEvents_DeactivateEventHandler();

    /// <summary>
    /// The _10 delegates return int, which the sink returns as the HRESULT.
    /// </summary>
    [ComVisible(false)]
    public delegate int ItemEvents_10_ReadEventHandler();

    [ComVisible(false)]
    public delegate int ItemEvents_10_OpenEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int ItemEvents_10_CustomActionEventHandler([In]object Action, [In]object Response, [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int ItemEvents_10_CustomPropertyChangeEventHandler([In]string Name);

    [ComVisible(false)]
    public delegate int ItemEvents_10_ForwardEventHandler([In]object Forward, [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int ItemEvents_10_CloseEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int ItemEvents_10_PropertyChangeEventHandler([In]string Name);

    [ComVisible(false)]
    public delegate int ItemEvents_10_ReplyEventHandler([In]object Response, [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int ItemEvents_10_ReplyAllEventHandler([In]object Response, [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int ItemEvents_10_SendEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int ItemEvents_10_WriteEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int ItemEvents_10_BeforeCheckNamesEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int ItemEvents_10_AttachmentAddEventHandler([In]Attachment Attachment);

    [ComVisible(false)]
    public delegate int ItemEvents_10_AttachmentReadEventHandler([In]Attachment Attachment);

    [ComVisible(false)]
    public delegate int ItemEvents_10_BeforeAttachmentSaveEventHandler([In]Attachment Attachment, [In]ref bool Cancel);

    /// <summary>
    /// Returns void, unlike its _10 siblings, to match BeforeDelete on the interface.
    /// </summary>
    [ComVisible(false)]
    public delegate void ItemEvents_10_BeforeDeleteEventHandler([In]object Item, [In]ref bool Cancel);

    /// <summary>
    /// InspectorEvents_10 delegates return int for the same reason.
    /// </summary>
    [ComVisible(false)]
    public delegate int InspectorEvents_10_ActivateEventHandler();

    [ComVisible(false)]
    public delegate int InspectorEvents_10_DeactivateEventHandler();

    [ComVisible(false)]
    public delegate int InspectorEvents_10_CloseEventHandler();

    [ComVisible(false)]
    public delegate int InspectorEvents_10_BeforeMaximizeEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int InspectorEvents_10_BeforeMinimizeEventHandler(
      [In]ref bool Cancel);

    [ComVisible(false)]
    public delegate int InspectorEvents_10_BeforeMoveEventHandler(
      [In]ref bool Cancel);

    /// <summary>
    /// The _10 BeforeSize delegate takes a by-ref Cancel flag and returns an int HRESULT.
    /// </summary>
    [ComVisible(false)]
    public delegate int InspectorEvents_10_BeforeSizeEventHandler(
      [In]ref bool Cancel);
  }
#pragma warning restore 108

namespace Outlook
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Imported dual interface for task request update items.
    /// </summary>
    [ComImport, Guid("00063037-0000-0000-C000-000000000046"), TypeLibType((short) 0x1040)]
    public interface _TaskRequestUpdateItem
    {
        /// <summary>
        /// SaveMode tells the item how to close; the enum value is passed as is.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf023)]
        void Close([In] OlInspectorClose SaveMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf032)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Copy();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf04a)]
        void Delete();
        /// <summary>
        /// Modal is optional and marshaled as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf0a6)]
        void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf034)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf033)]
        void PrintOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf048)]
        void Save();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf051)]
        void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);
        /// <summary>
        /// AddToTaskList is passed straight through to COM.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf014)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _TaskItem GetAssociatedTask([In] bool AddToTaskList);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa0b)]
        void ShowCategoriesDialog();
    }

    /// <summary>
    /// Extends IEnumerable so foreach works over the views.
    /// </summary>
    [ComImport, Guid("0006308D-0000-0000-C000-000000000046"), DefaultMember("Item"), TypeLibType((short) 0x1040)]
    public interface _Views : IEnumerable
    {
        /// <summary>
        /// DispId(0) is DISPID_VALUE, the default member, matching DefaultMember("Item").
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        View Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// SaveOption is optional; the view type is given as an OlViewType value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        View Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] OlViewType ViewType, [In, Optional] OlViewSaveOption SaveOption);
        /// <summary>
        /// The index is a VARIANT, as in Item.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x54)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// DispId(-4) is DISPID_NEWENUM. EnumeratorToEnumVariantMarshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc((short) 0x40)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.2411.0")]
        IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Dispinterface for view add and remove events.
    /// </summary>
    [TypeLibType((short) 0x1000), ComImport, InterfaceType((short) 2), Guid("000630A5-0000-0000-C000-000000000046")]
    public interface _ViewsEvents
    {
        /// <summary>
        /// ViewAdd is reached by DISPID 400.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(400)]
        void ViewAdd([In, MarshalAs(UnmanagedType.Interface)] View View);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa47)]
        void ViewRemove([In, MarshalAs(UnmanagedType.Interface)] View View);
    }

    /// <summary>
    /// Delegate for ViewAdd, hidden from COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void _ViewsEvents_ViewAddEventHandler([In] View View);
    /// <summary>
    /// Delegate for ViewRemove, hidden from COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void _ViewsEvents_ViewRemoveEventHandler([In] View View);

    /// <summary>
    /// ComSourceInterfaces takes a null-separated list of source interface names ending in a double
    /// null; the first name is the default source. ClassInterface((short)0) is
    /// ClassInterfaceType.None.
    /// </summary>
    [ComImport, Guid("0006F03A-0000-0000-C000-000000000046"), ComVisible(false), TypeLibType((short) 11), ComSourceInterfaces("Outlook.ApplicationEvents_10\0Outlook.ApplicationEvents\0\0"), ClassInterface((short) 0)]
    public class __Application : _Application
    {
        /// <summary>
        /// The extern property getter is implemented by the runtime, which forwards it to COM.
        /// </summary>
        [DispId(0xf00b)]
        public virtual extern _NameSpace Session { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf00b)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x111)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _Explorer ActiveExplorer();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x112)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _Inspector ActiveInspector();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x11f)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object ActiveWindow();
        /// <summary>
        /// Scope is required; the other three arguments are optional VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa65)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Search AdvancedSearch([In, MarshalAs(UnmanagedType.BStr)] string Scope, [In, MarshalAs(UnmanagedType.Struct), Optional] object Filter, [In, MarshalAs(UnmanagedType.Struct), Optional] object SearchSubFolders, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Tag);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa62)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object CopyFile([In, MarshalAs(UnmanagedType.BStr)] string FilePath, [In, MarshalAs(UnmanagedType.BStr)] string DestFolderPath);
        /// <summary>
        /// ItemType selects which kind of item is created; the result comes back as IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10a)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object CreateItem([In] OlItemType ItemType);
        [DispId(0x10b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object CreateItemFromTemplate([In, MarshalAs(UnmanagedType.BStr)] string TemplatePath, [In, MarshalAs(UnmanagedType.Struct), Optional] object InFolder);
        [DispId(0x115), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object CreateObject([In, MarshalAs(UnmanagedType.BStr)] string ObjectName);
        /// <summary>
        /// Type is passed as a BSTR; the interface returned is the _NameSpace that the NameSpace
        /// wrapper's base builds on.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x110)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _NameSpace GetNamespace([In, MarshalAs(UnmanagedType.BStr)] string Type);
        [DispId(0xfa6c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsSearchSynchronous([In, MarshalAs(UnmanagedType.BStr)] string LookInFolders);
        /// <summary>
        /// Quit is forwarded to COM as a method call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x113)]
        public virtual extern void Quit();
        /// <summary>
        /// pvar is a by-ref VARIANT that COM may fill.
        /// </summary>
        [DispId(0xfa48), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x40)]
        public virtual extern void GetNewNickNames([In, MarshalAs(UnmanagedType.Struct)] ref object pvar);
    }

    /// <summary>
    /// Base of AppointmentItem above. Its extern members go straight to COM, while AppointmentItem
    /// adds the event accessors.
    /// </summary>
    [ComImport, ComSourceInterfaces("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0"), ComVisible(false), Guid("00061030-0000-0000-C000-000000000046"), ClassInterface((short) 0)]
    public class __AppointmentItem : _AppointmentItem
    {
        /// <summary>
        /// The Close method that AppointmentItem's Close event hides.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf023)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        [DispId(0xf032), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        [DispId(0xf04a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
        [DispId(0xf0a6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);
        [DispId(0xf034), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [DispId(0xf033), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PrintOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf048)]
        public virtual extern void Save();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf051)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf0a5)]
        public virtual extern void ClearRecurrencePattern();
        [DispId(0xf547), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem ForwardAsVcal();
        [DispId(0xf0a4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern RecurrencePattern GetRecurrencePattern();
        /// <summary>
        /// Response is required; fNoUI and fAdditionalTextDialog are optional VARIANTs.
        /// </summary>
        [DispId(0xf502), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MeetingItem Respond([In] OlMeetingResponse Response, [Optional, In, MarshalAs(UnmanagedType.Struct)] object fNoUI, [In, MarshalAs(UnmanagedType.Struct), Optional] object fAdditionalTextDialog);
        /// <summary>
        /// The Send method that AppointmentItem's Send event hides.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf075)]
        public virtual extern void Send();
        [DispId(0xfa0b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowCategoriesDialog();
    }

    /// <summary>
    /// Imported base class for contact items; it lists the same two event sources as
    /// __AppointmentItem.
    /// </summary>
    [ComImport, ComSourceInterfaces("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0"), ComVisible(false), ClassInterface((short) 0), Guid("00061031-0000-0000-C000-000000000046")]
    public class __ContactItem : _ContactItem
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf023)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf032)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        [DispId(0xf04a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
        [DispId(0xf0a6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Display([Optional, In, MarshalAs(UnmanagedType.Struct)] object Modal);
        [DispId(0xf034), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf033)]
        public virtual extern void PrintOut();
        [DispId(0xf048), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Save();
        [DispId(0xf051), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Type);
        /// <summary>
        /// Returns a new mail item interface.
        /// </summary>
        [DispId(0xf8a1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem ForwardAsVcard();
        [DispId(0xfa0b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowCategoriesDialog();
    }

    /// <summary>
    /// Imported base class for distribution lists.
    /// </summary>
    [ComImport, ComVisible(false), ClassInterface((short) 0), Guid("0006103C-0000-0000-C000-000000000046"), ComSourceInterfaces("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0")]
    public class __DistListItem : _DistListItem
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf023)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf032)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        [DispId(0xf04a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Delete();
        [DispId(0xf0a6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Display([Optional, MarshalAs(UnmanagedType.Struct), In] object Modal);
        [DispId(0xf034), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [DispId(0xf033), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PrintOut();
        [DispId(0xf048), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Save();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf051)]
        public virtual extern void SaveAs([MarshalAs(UnmanagedType.BStr), In] string Path, [MarshalAs(UnmanagedType.Struct), Optional, In] object Type);
        /// <summary>
        /// Adds a whole Recipients collection; AddMember below adds a single Recipient.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf900)]
        public virtual extern void AddMembers([In, MarshalAs(UnmanagedType.Interface)] Recipients Recipients);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf901)]
        public virtual extern void RemoveMembers([MarshalAs(UnmanagedType.Interface), In] Recipients Recipients);
        /// <summary>
        /// Index is a plain int.
        /// </summary>
        [DispId(0xf905), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Recipient GetMember([In] int Index);
        [DispId(0xfa0b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowCategoriesDialog();
        /// <summary>
        /// Single-member counterpart of AddMembers.
        /// </summary>
        [DispId(0xfa8c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddMember([In, MarshalAs(UnmanagedType.Interface)] Recipient Recipient);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa8d)]
        public virtual extern void RemoveMember([MarshalAs(UnmanagedType.Interface), In] Recipient Recipient);
    }
}

namespace Outlook {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// DispInterface ItemEvents_10
    /// </summary>
    [ComImport()]
    [Guid("00061061-0000-0000-C000-000000000046")]
    [ComSourceInterfacesAttribute("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComVisibleAttribute(false)]
    public class __DocumentItem : _DocumentItem {
        
        // Methods
        /// <summary>
        /// DISPID: 61475
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61475)]
        public virtual extern void Close([In()] 
                    OlInspectorClose SaveMode);
        
        /// <summary>
        /// DISPID: 61490
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61490)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        
        /// <summary>
        /// DISPID: 61514
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61514)]
        public virtual extern void Delete();
        
        /// <summary>
        /// DISPID: 61606
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61606)]
        public virtual extern void Display([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] 
            object Modal);
        
        /// <summary>
        /// DISPID: 61492
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61492)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In()] [MarshalAs(UnmanagedType.Interface)] 
                    MAPIFolder DestFldr);
        
        /// <summary>
        /// DISPID: 61491
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61491)]
        public virtual extern void PrintOut();
        
        /// <summary>
        /// DISPID: 61512
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61512)]
        public virtual extern void Save();
        
        /// <summary>
        /// DISPID: 61521
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string Path, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] 
            object Type);
        
        /// <summary>
        /// DISPID: 64011
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64011)]
        public virtual extern void ShowCategoriesDialog();
    }
    
    /// <summary>
    /// DispInterface ExplorerEvents_10
    /// </summary>
    [ComImport()]
    [Guid("00063050-0000-0000-C000-000000000046")]
    [ComSourceInterfacesAttribute("Outlook.ExplorerEvents_10\0Outlook.ExplorerEvents\0\0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComVisibleAttribute(false)]
    public class __Explorer : _Explorer {
        
        // Methods
        /// <summary>
        /// DISPID: 8451
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8451)]
        public virtual extern void Close();
        
        /// <summary>
        /// DISPID: 8452
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8452)]
        public virtual extern void Display();
        
        /// <summary>
        /// DISPID: 8467
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8467)]
        public virtual extern void Activate();
        
        /// <summary>
        /// DISPID: 8707
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8707)]
        public virtual extern bool IsPaneVisible([In()] 
                    OlPane Pane);
        
        /// <summary>
        /// DISPID: 8708
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8708)]
        public virtual extern void ShowPane([In()] 
                    OlPane Pane, [In()] 
                    bool Visible);
    }
    
    /// <summary>
    /// DispInterface ExplorersEvents
    /// </summary>
    [ComImport()]
    [Guid("00063053-0000-0000-C000-000000000046")]
    [ComSourceInterfacesAttribute("Outlook.ExplorersEvents\0\0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComVisibleAttribute(false)]
    public class __Explorers : _Explorers {
        
        // Methods
        /// <summary>
        /// DISPID: 81
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(81)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _Explorer Item([In()] 
            [MarshalAs(UnmanagedType.Struct)] 
            object Index);
        
        /// <summary>
        /// DISPID: 95
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(95)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _Explorer Add([In()] 
            [MarshalAs(UnmanagedType.Struct)] 
            object Folder, [In()] [Optional()] 
                    OlFolderDisplayMode DisplayMode);
    }
    
    /// <summary>
    /// DispInterface FoldersEvents
    /// </summary>
    [ComImport()]
    [Guid("00063051-0000-0000-C000-000000000046")]
    [ComSourceInterfacesAttribute("Outlook.FoldersEvents\0\0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComVisibleAttribute(false)]
    public class __Folders : _Folders {
        
        // Methods
        /// <summary>
        /// DISPID: 81
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(81)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MAPIFolder Item([In()] 
            [MarshalAs(UnmanagedType.Struct)] 
            object Index);
        
        /// <summary>
        /// DISPID: 95
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(95)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MAPIFolder Add([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string Name, [In()] [Optional()] 
            [MarshalAs(UnmanagedType.Struct)] 
            object Type);
        
        /// <summary>
        /// DISPID: 86
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(86)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MAPIFolder GetFirst();
        
        /// <summary>
        /// DISPID: 88
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(88)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MAPIFolder GetLast();
        
        /// <summary>
        /// DISPID: 87
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(87)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MAPIFolder GetNext();
        
        /// <summary>
        /// DISPID: 89
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(89)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MAPIFolder GetPrevious();
        
        /// <summary>
        /// DISPID: 84
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(84)]
        public virtual extern void Remove([In()] 
                    int Index);
    }
    
    /// <summary>
    /// DispInterface InspectorEvents_10
    /// </summary>
    [ComImport()]
    [Guid("00063058-0000-0000-C000-000000000046")]
    [ComSourceInterfacesAttribute("Outlook.InspectorEvents_10\0Outlook.InspectorEvents\0\0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComVisibleAttribute(false)]
    public class __Inspector : _Inspector {
        
        // Methods
        /// <summary>
        /// DISPID: 8451
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8451)]
        public virtual extern void Close([In()] 
                    OlInspectorClose SaveMode);
        
        /// <summary>
        /// DISPID: 8452
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8452)]
        public virtual extern void Display([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] 
            object Modal);
        
        /// <summary>
        /// DISPID: 8456
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8456)]
        public virtual extern void HideFormPage([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string PageName);
        
        /// <summary>
        /// DISPID: 8453
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8453)]
        public virtual extern bool IsWordMail();
        
        /// <summary>
        /// DISPID: 8460
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8460)]
        public virtual extern void SetCurrentFormPage([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string PageName);
        
        /// <summary>
        /// DISPID: 8457
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8457)]
        public virtual extern void ShowFormPage([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string PageName);
        
        /// <summary>
        /// DISPID: 8467
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8467)]
        public virtual extern void Activate();
    }
    
    /// <summary>
    /// DispInterface InspectorsEvents
    /// </summary>
    [ComImport()]
    [Guid("00063054-0000-0000-C000-000000000046")]
    [ComSourceInterfacesAttribute("Outlook.InspectorsEvents\0\0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComVisibleAttribute(false)]
    public class __Inspectors : _Inspectors {
        
        // Methods
        /// <summary>
        /// DISPID: 81
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(81)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _Inspector Item([In()] 
            [MarshalAs(UnmanagedType.Struct)] 
            object Index);
        
        /// <summary>
        /// DISPID: 95
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(95)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _Inspector Add([In()] 
            [MarshalAs(UnmanagedType.IDispatch)] 
            object Item);
    }
    
    /// <summary>
    /// DispInterface ItemsEvents
    /// </summary>
    [ComImport()]
    [Guid("00063052-0000-0000-C000-000000000046")]
    [ComSourceInterfacesAttribute("Outlook.ItemsEvents\0\0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComVisibleAttribute(false)]
    public class __Items : _Items, UCOMIConnectionPointContainer {

        // The connection-point container, through COM, for Items' event code.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum);
        /// <summary>
        /// Extern, so the runtime forwards the call to the COM object; Items.InitItemsEvents
        /// reaches it through its cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP);
        
        // Methods
        /// <summary>
        /// DISPID: 81
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(81)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Item([In()] 
            [MarshalAs(UnmanagedType.Struct)] 
            object Index);
        
        /// <summary>
        /// DISPID: 95
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(95)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([In()] [Optional()] 
            [MarshalAs(UnmanagedType.Struct)] 
            object Type);
        
        /// <summary>
        /// DISPID: 98
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(98)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Find([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string Filter);
        
        /// <summary>
        /// DISPID: 99
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(99)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindNext();
        
        /// <summary>
        /// DISPID: 86
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(86)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetFirst();
        
        /// <summary>
        /// DISPID: 88
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(88)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetLast();
        
        /// <summary>
        /// DISPID: 87
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(87)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetNext();
        
        /// <summary>
        /// DISPID: 89
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(89)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetPrevious();
        
        /// <summary>
        /// DISPID: 84
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(84)]
        public virtual extern void Remove([In()] 
                    int Index);
        
        /// <summary>
        /// DISPID: 93
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(93)]
        public virtual extern void ResetColumns();
        
        /// <summary>
        /// DISPID: 100
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(100)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _Items Restrict([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string Filter);
        
        /// <summary>
        /// DISPID: 92
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(92)]
        public virtual extern void SetColumns([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string Columns);
        
        /// <summary>
        /// DISPID: 97
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(97)]
        public virtual extern void Sort([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string Property, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] 
            object Descending);
    }
    
    /// <summary>
    /// DispInterface ItemEvents_10
    /// </summary>
    [ComImport()]
    [Guid("00061037-0000-0000-C000-000000000046")]
    [ComSourceInterfacesAttribute("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComVisibleAttribute(false)]
    public class __JournalItem : _JournalItem {
        
        // Methods
        /// <summary>
        /// DISPID: 61475
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61475)]
        public virtual extern void Close([In()] 
                    OlInspectorClose SaveMode);
        
        /// <summary>
        /// DISPID: 61490
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61490)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        
        /// <summary>
        /// DISPID: 61514
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61514)]
        public virtual extern void Delete();
        
        /// <summary>
        /// DISPID: 61606
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61606)]
        public virtual extern void Display([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] 
            object Modal);
        
        /// <summary>
        /// DISPID: 61492
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61492)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In()] [MarshalAs(UnmanagedType.Interface)] 
                    MAPIFolder DestFldr);
        
        /// <summary>
        /// DISPID: 61491
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61491)]
        public virtual extern void PrintOut();
        
        /// <summary>
        /// DISPID: 61512
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61512)]
        public virtual extern void Save();
        
        /// <summary>
        /// DISPID: 61521
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string Path, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] 
            object Type);
        
        /// <summary>
        /// DISPID: 63507
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63507)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem Forward();
        
        /// <summary>
        /// DISPID: 63504
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63504)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem Reply();
        
        /// <summary>
        /// DISPID: 63505
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63505)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem ReplyAll();
        
        /// <summary>
        /// DISPID: 63269
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63269)]
        public virtual extern void StartTimer();
        
        /// <summary>
        /// DISPID: 63270
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63270)]
        public virtual extern void StopTimer();
        
        /// <summary>
        /// DISPID: 64011
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64011)]
        public virtual extern void ShowCategoriesDialog();
    }
    
    /// <summary>
    /// DispInterface ItemEvents_10
    /// </summary>
    [ComImport()]
    [Guid("00061033-0000-0000-C000-000000000046")]
    [ComSourceInterfacesAttribute("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComVisibleAttribute(false)]
    public class __MailItem : _MailItem {
        
        // Properties
        [DispId(0x7005)]
        public virtual extern string SenderName { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7005)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Read-only BSTR property with no setter declared.
        /// </summary>
        [DispId(0x7006)]
        public virtual extern string Subject { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7006)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        
        // Methods
        /// <summary>
        /// DISPID: 61475
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61475)]
        public virtual extern void Close([In()] 
                    OlInspectorClose SaveMode);
        
        /// <summary>
        /// DISPID: 61490
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61490)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        
        /// <summary>
        /// DISPID: 61514
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61514)]
        public virtual extern void Delete();
        
        /// <summary>
        /// DISPID: 61606
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61606)]
        public virtual extern void Display([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] 
            object Modal);
        
        /// <summary>
        /// DISPID: 61492
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61492)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In()] [MarshalAs(UnmanagedType.Interface)] 
                    MAPIFolder DestFldr);
        
        /// <summary>
        /// DISPID: 61491
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61491)]
        public virtual extern void PrintOut();
        
        /// <summary>
        /// DISPID: 61512
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61512)]
        public virtual extern void Save();
        
        /// <summary>
        /// DISPID: 61521
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In()] [MarshalAs(UnmanagedType.BStr)] 
                    string Path, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] 
            object Type);
        
        /// <summary>
        /// DISPID: 63522
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63522)]
        public virtual extern void ClearConversationIndex();
        
        /// <summary>
        /// DISPID: 63507
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63507)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem Forward();
        
        /// <summary>
        /// DISPID: 63504
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63504)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem Reply();
        
        /// <summary>
        /// DISPID: 63505
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63505)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem ReplyAll();
        
        /// <summary>
        /// DISPID: 61557
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61557)]
        public virtual extern void Send();
        
        /// <summary>
        /// DISPID: 64011
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64011)]
        public virtual extern void ShowCategoriesDialog();
    }
}

namespace Outlook
{

	/// <summary>
	/// [ SINK HELPER FOR EVENT InspectorEvents ]
	///  Inspector Events
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute (System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class InspectorEvents_SinkHelper : InspectorEvents
	{
		public InspectorEvents_CloseEventHandler m_CloseDelegate;

		public InspectorEvents_DeactivateEventHandler m_DeactivateDelegate;

		public InspectorEvents_ActivateEventHandler m_ActivateDelegate;

		/// <summary>
		/// This cookie is 0 until Advise returns. Remove passes it to Unadvise to disconnect this
		/// sink.
		/// </summary>
		public int m_dwCookie;

		/// <summary>
		/// With no delegate set this does nothing. Each helper serves only the one event it was
		/// created for.
		/// </summary>
		public void Close ()
		{
			if (m_CloseDelegate != null)
			{
				m_CloseDelegate ();
				return ;
			}
		}

		public void Deactivate ()
		{
			if (m_DeactivateDelegate != null)
			{
				m_DeactivateDelegate ();
				return ;
			}
		}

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
		public InspectorEvents_10_BeforeSizeEventHandler m_BeforeSizeDelegate;

		public InspectorEvents_10_BeforeMoveEventHandler m_BeforeMoveDelegate;

		public InspectorEvents_10_BeforeMinimizeEventHandler m_BeforeMinimizeDelegate;

		public InspectorEvents_10_BeforeMaximizeEventHandler m_BeforeMaximizeDelegate;

		public InspectorEvents_10_CloseEventHandler m_CloseDelegate;

		public InspectorEvents_10_DeactivateEventHandler m_DeactivateDelegate;

		public InspectorEvents_10_ActivateEventHandler m_ActivateDelegate;

		public int m_dwCookie;

		/// <summary>
		/// A method with no delegate returns 0 to the COM caller. Otherwise it passes on the
		/// handler's int return, and the handler may set the ref flag.
		/// </summary>
		public int BeforeSize (ref bool a)
		{
			if (m_BeforeSizeDelegate != null)
			{
				return m_BeforeSizeDelegate (ref a);
			}
			return 0;
		}

		public int BeforeMove (ref bool a)
		{
			if (m_BeforeMoveDelegate != null)
			{
				return m_BeforeMoveDelegate (ref a);
			}
			return 0;
		}

		public int BeforeMinimize (ref bool a)
		{
			if (m_BeforeMinimizeDelegate != null)
			{
				return m_BeforeMinimizeDelegate (ref a);
			}
			return 0;
		}

		public int BeforeMaximize (ref bool a)
		{
			if (m_BeforeMaximizeDelegate != null)
			{
				return m_BeforeMaximizeDelegate (ref a);
			}
			return 0;
		}

		public int Close ()
		{
			if (m_CloseDelegate != null)
			{
				return m_CloseDelegate ();
			}
			return 0;
		}

		public int Deactivate ()
		{
			if (m_DeactivateDelegate != null)
			{
				return m_DeactivateDelegate ();
			}
			return 0;
		}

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
		/// This list holds one InspectorEvents_SinkHelper per add call. It is non-null only between
		/// the first add and the removal of the last sink.
		/// </summary>
		private System.Collections.ArrayList m_aInspectorEventsHelpers;

		private System.Runtime.InteropServices.UCOMIConnectionPoint m_InspectorEventsCP;
	
		/// <summary>
		/// This runs on the first add for the InspectorEvents interface, and again after the last
		/// sink of that interface has been removed. It finds the connection point by the interface
		/// GUID through the COM object's IConnectionPointContainer, and it starts an empty helper
		/// list.
		/// </summary>
		private void InitInspectorEvents ()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
			// The cast goes through the runtime callable wrapper to the COM object's
			// IConnectionPointContainer. It succeeds only when this instance wraps a live COM
			// object.
			System.Runtime.InteropServices.UCOMIConnectionPointContainer CPC = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) this;
			System.Guid tmpGUID = new System.Guid ("0006307D-0000-0000-C000-000000000046");
			CPC.FindConnectionPoint (ref tmpGUID,out tempConnectionPoint);
			m_InspectorEventsCP = (System.Runtime.InteropServices.UCOMIConnectionPoint) tempConnectionPoint;
			m_aInspectorEventsHelpers = new System.Collections.ArrayList();
		}

		// add and remove delegates

		public override void add_Close (InspectorEvents_CloseEventHandler aHandler)
		{
			// Add and remove both lock on this, so the lazy set-up of the connection point and the
			// helper list are shared safely among threads. Any outside code that also locks this
			// Inspector takes part in the same lock.
			System.Threading.Monitor.Enter (this);
			try
			{
				if (m_InspectorEventsCP == null)
				{
					InitInspectorEvents ();
				}
				InspectorEvents_SinkHelper tempSinkHelper = new InspectorEvents_SinkHelper();
				int aCookie = 0;
				// Advise runs before the handler is stored, so the COM side can call the sink
				// while its delegate is still null. The sink methods check for null and do nothing
				// in that case. If Advise throws, the helper is never added to the list and
				// nothing needs undoing.
				m_InspectorEventsCP.Advise (tempSinkHelper, out aCookie);
				tempSinkHelper.m_dwCookie = aCookie;
				tempSinkHelper.m_CloseDelegate = aHandler;
				// Each subscription gets its own helper and its own cookie. Ten handlers on one
				// event mean ten Advise calls on the same connection point.
				m_aInspectorEventsHelpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		public override void remove_Close (InspectorEvents_CloseEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = m_aInspectorEventsHelpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_SinkHelper tempSinkHelper = (InspectorEvents_SinkHelper) m_aInspectorEventsHelpers[index];
					// Only the first helper whose delegate equals aHandler is removed, so a
					// handler added twice needs two remove calls. A null aHandler never matches
					// and the call does nothing. Delegate Equals compares target and method, so a
					// new delegate built over the same method and object still matches.
					if(tempSinkHelper.m_CloseDelegate != null && aHandler != null && tempSinkHelper.m_CloseDelegate.Equals (aHandler))
					{
						// The sink leaves the list before Unadvise runs, so if Unadvise throws,
						// the helper is already gone and its cookie cannot be found again by a
						// later remove call.
						m_aInspectorEventsHelpers.RemoveAt (index);
						m_InspectorEventsCP.Unadvise (tempSinkHelper.m_dwCookie);
						// cnt is the count taken before RemoveAt, so cnt == 1 means this call
						// removed the last sink. Nulling the connection point makes the next add
						// call InitInspectorEvents again for a fresh one. A remove call made after
						// this reads Count on a null list, so at least one add must come before
						// any remove.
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


		public override void add_Deactivate (InspectorEvents_DeactivateEventHandler aHandler)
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

		public override void remove_Deactivate (InspectorEvents_DeactivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = m_aInspectorEventsHelpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_SinkHelper tempSinkHelper = (InspectorEvents_SinkHelper) m_aInspectorEventsHelpers[index];
					if(tempSinkHelper.m_DeactivateDelegate != null && aHandler != null && tempSinkHelper.m_DeactivateDelegate.Equals (aHandler))
					{
						m_aInspectorEventsHelpers.RemoveAt (index);
						m_InspectorEventsCP.Unadvise (tempSinkHelper.m_dwCookie);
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


		public override void add_Activate (InspectorEvents_ActivateEventHandler aHandler)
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

		public override void remove_Activate (InspectorEvents_ActivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = m_aInspectorEventsHelpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_SinkHelper tempSinkHelper = (InspectorEvents_SinkHelper) m_aInspectorEventsHelpers[index];
					if(tempSinkHelper.m_ActivateDelegate != null && aHandler != null && tempSinkHelper.m_ActivateDelegate.Equals (aHandler))
					{
						m_aInspectorEventsHelpers.RemoveAt (index);
						m_InspectorEventsCP.Unadvise (tempSinkHelper.m_dwCookie);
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


		public override void add_BeforeSize (InspectorEvents_10_BeforeSizeEventHandler aHandler)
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
				tempSinkHelper.m_BeforeSizeDelegate = aHandler;
				m_aInspectorEvents_10Helpers.Add (tempSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit (this);
			}
		}

		public override void remove_BeforeSize (InspectorEvents_10_BeforeSizeEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = m_aInspectorEvents_10Helpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_10_SinkHelper tempSinkHelper = (InspectorEvents_10_SinkHelper) m_aInspectorEvents_10Helpers[index];
					if(tempSinkHelper.m_BeforeSizeDelegate != null && aHandler != null && tempSinkHelper.m_BeforeSizeDelegate.Equals (aHandler))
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


		public override void add_BeforeMove (InspectorEvents_10_BeforeMoveEventHandler aHandler)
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

		public override void remove_BeforeMove (InspectorEvents_10_BeforeMoveEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = m_aInspectorEvents_10Helpers.Count;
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


		public override void add_BeforeMinimize (InspectorEvents_10_BeforeMinimizeEventHandler aHandler)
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

		public override void remove_BeforeMinimize (InspectorEvents_10_BeforeMinimizeEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = m_aInspectorEvents_10Helpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_10_SinkHelper tempSinkHelper = (InspectorEvents_10_SinkHelper) m_aInspectorEvents_10Helpers[index];
					if(tempSinkHelper.m_BeforeMinimizeDelegate != null && aHandler != null && tempSinkHelper.m_BeforeMinimizeDelegate.Equals (aHandler))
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


		public override void add_BeforeMaximize (InspectorEvents_10_BeforeMaximizeEventHandler aHandler)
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

		public override void remove_BeforeMaximize (InspectorEvents_10_BeforeMaximizeEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = m_aInspectorEvents_10Helpers.Count;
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
		/// This Close belongs to InspectorEvents_10 and is kept apart from add_Close on
		/// InspectorEvents. Each one subscribes on its own connection point.
		/// </summary>
		public override void add_InspectorEvents_10_Close (InspectorEvents_10_CloseEventHandler aHandler)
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

		public override void remove_InspectorEvents_10_Close (InspectorEvents_10_CloseEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = m_aInspectorEvents_10Helpers.Count;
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


		public override void add_InspectorEvents_10_Deactivate (InspectorEvents_10_DeactivateEventHandler aHandler)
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

		public override void remove_InspectorEvents_10_Deactivate (InspectorEvents_10_DeactivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = m_aInspectorEvents_10Helpers.Count;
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


		public override void add_InspectorEvents_10_Activate (InspectorEvents_10_ActivateEventHandler aHandler)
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

		public override void remove_InspectorEvents_10_Activate (InspectorEvents_10_ActivateEventHandler aHandler)
		{
			System.Threading.Monitor.Enter (this);
			try
			{
				int cnt = m_aInspectorEvents_10Helpers.Count;
				int index = 0;
				while (index < cnt)
				{
					InspectorEvents_10_SinkHelper tempSinkHelper = (InspectorEvents_10_SinkHelper) m_aInspectorEvents_10Helpers[index];
					if(tempSinkHelper.m_ActivateDelegate != null && aHandler != null && tempSinkHelper.m_ActivateDelegate.Equals (aHandler))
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


		internal Inspector ()
		{
		}

		/// <summary>
		/// Dispose calls Finalize directly and then stops the GC from calling it again, so the
		/// finalizer body runs only once.
		/// </summary>
		public virtual void Dispose ()
		{
			Finalize ();
			System.GC.SuppressFinalize (this);
		}

		/// <summary>
		/// This list is only non-null while at least one InspectorEvents_10 sink is advised. The
		/// remove_ methods for this interface read it without a null check.
		/// </summary>
		private System.Collections.ArrayList m_aInspectorEvents_10Helpers;

		private System.Runtime.InteropServices.UCOMIConnectionPoint m_InspectorEvents_10CP;
	
		/// <summary>
		/// This is the same set-up as InitInspectorEvents, but for the InspectorEvents_10
		/// interface. That interface has its own connection point and helper list, so sinks for the
		/// two interfaces are tracked and released apart from each other.
		/// </summary>
		private void InitInspectorEvents_10 ()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
			System.Runtime.InteropServices.UCOMIConnectionPointContainer CPC = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) this;
			System.Guid tmpGUID = new System.Guid ("0006302A-0000-0000-C000-000000000046");
			CPC.FindConnectionPoint (ref tmpGUID,out tempConnectionPoint);
			m_InspectorEvents_10CP = (System.Runtime.InteropServices.UCOMIConnectionPoint) tempConnectionPoint;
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
		public ItemEvents_BeforeAttachmentSaveEventHandler m_BeforeAttachmentSaveDelegate;

		public ItemEvents_AttachmentReadEventHandler m_AttachmentReadDelegate;

		public ItemEvents_AttachmentAddEventHandler m_AttachmentAddDelegate;

		public ItemEvents_BeforeCheckNamesEventHandler m_BeforeCheckNamesDelegate;

		public ItemEvents_WriteEventHandler m_WriteDelegate;

		public ItemEvents_SendEventHandler m_SendDelegate;

		public ItemEvents_ReplyAllEventHandler m_ReplyAllDelegate;

		public ItemEvents_ReplyEventHandler m_ReplyDelegate;

		public ItemEvents_ReadEventHandler m_ReadDelegate;

		public ItemEvents_PropertyChangeEventHandler m_PropertyChangeDelegate;

		public ItemEvents_CloseEventHandler m_CloseDelegate;

		public ItemEvents_ForwardEventHandler m_ForwardDelegate;

		public ItemEvents_CustomPropertyChangeEventHandler m_CustomPropertyChangeDelegate;

		public ItemEvents_CustomActionEventHandler m_CustomActionDelegate;

		public ItemEvents_OpenEventHandler m_OpenDelegate;

		public int m_dwCookie;

		/// <summary>
		/// ref bool parameters let the handler write a value back to the COM caller. When no
		/// delegate is set, the value goes back unchanged.
		/// </summary>
		public void BeforeAttachmentSave(Attachment a, ref bool b)
		{
			if (m_BeforeAttachmentSaveDelegate != null)
			{
				this.m_BeforeAttachmentSaveDelegate(a, ref b);
				return ;
			}
		}

		public void AttachmentRead(Attachment a)
		{
			if (this.m_AttachmentReadDelegate != null)
			{
				this.m_AttachmentReadDelegate(a);
				return ;
			}
		}

		public void AttachmentAdd(Attachment a)
		{
			if (this.m_AttachmentAddDelegate != null)
			{
				this.m_AttachmentAddDelegate(a);
				return ;
			}
		}

		public void BeforeCheckNames(ref bool a)
		{
			if (m_BeforeCheckNamesDelegate != null)
			{
				this.m_BeforeCheckNamesDelegate(ref a);
				return ;
			}
		}

		public void Write(ref bool a)
		{
			if (m_WriteDelegate != null)
			{
				this.m_WriteDelegate(ref a);
				return ;
			}
		}

		public void Send(ref bool a)
		{
			if (m_SendDelegate != null)
			{
				this.m_SendDelegate(ref a);
				return ;
			}
		}

		public void ReplyAll(object a, ref bool b)
		{
			if (this.m_ReplyAllDelegate != null)
			{
				this.m_ReplyAllDelegate(a, ref b);
				return ;
			}
		}

		public void Reply(object a, ref bool b)
		{
			if (this.m_ReplyDelegate != null)
			{
				this.m_ReplyDelegate(a, ref b);
				return ;
			}
		}

		public void Read()
		{
			if (this.m_ReadDelegate != null)
			{
				this.m_ReadDelegate();
				return ;
			}
		}

		public void PropertyChange(string a)
		{
			if (this.m_PropertyChangeDelegate != null)
			{
				this.m_PropertyChangeDelegate(a);
				return ;
			}
		}

		public void Close(ref bool a)
		{
			if (this.m_CloseDelegate != null)
			{
				this.m_CloseDelegate(ref a);
				return ;
			}
		}

		public void Forward(object a, ref bool b)
		{
			if (this.m_ForwardDelegate != null)
			{
				this.m_ForwardDelegate(a, ref b);
				return ;
			}
		}

		public void CustomPropertyChange(string a)
		{
			if (this.m_CustomPropertyChangeDelegate != null)
			{
				this.m_CustomPropertyChangeDelegate(a);
				return ;
			}
		}

		public void CustomAction(object a, object b, ref bool c)
		{
			if (this.m_CustomActionDelegate != null)
			{
				this.m_CustomActionDelegate(a, b, ref c);
				return ;
			}
		}

		public void Open(ref bool a)
		{
			if (this.m_OpenDelegate != null)
			{
				this.m_OpenDelegate(ref a);
				return ;
			}
		}

		/// <summary>
		/// The fields start as 0 and null, so an event that arrives before the owning add sets its
		/// delegate falls through with no call.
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

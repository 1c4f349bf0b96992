namespace Outlook
{
	using System;
	using System.Runtime.InteropServices;
	
	/// <summary>
	///Class Application
	///ClassInterface(ClassInterfaceType.None)
	///SupportsSinkHelper
	///</summary>
	[ClassInterface(ClassInterfaceType.None), GuidAttribute("0006F03A-0000-0000-C000-000000000046")]
	public class Application : __Application, ApplicationEvents_Event, ApplicationEvents_10_Event
	{
		#region ApplicationEvents connection point
        /// <summary>
        /// Helpers currently advised on the ApplicationEvents connection point, one per added
        /// handler. It is null until the first add, and set to null again when the last helper is
        /// removed.
        /// </summary>
        System.Collections.ArrayList m_aApplicationEventsHelpers;
        /// <summary>
        /// Connection point for ApplicationEvents. It is null before the first add and after the
        /// last remove.
        /// </summary>
        System.Runtime.InteropServices.UCOMIConnectionPoint m_ApplicationEventsCP;
		
        /// <summary>
        /// Helpers advised on the ApplicationEvents_10 connection point. This list is kept apart
        /// from the ApplicationEvents list, so each group is counted and torn down on its own.
        /// </summary>
        System.Collections.ArrayList m_aApplicationEvents_10Helpers;
        /// <summary>
        /// Connection point for ApplicationEvents_10, with the same null rules as
        /// m_ApplicationEventsCP.
        /// </summary>
        System.Runtime.InteropServices.UCOMIConnectionPoint m_ApplicationEvents_10CP;

        /// <summary>
        /// Lazily binds this instance to the ApplicationEvents source interface. It is called from
        /// an add accessor only while m_ApplicationEventsCP is null, either on first use or after a
        /// remove cleared the last helper.
        /// </summary>
        private void InitApplicationEvents()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint cp = null;
            // The cast works only when this wrapper is backed by a COM object that exposes
            // connection points. FindConnectionPoint asks for the source interface with the IID
            // below and returns the point that later Advise and Unadvise calls go to.
            System.Runtime.InteropServices.UCOMIConnectionPointContainer cpc = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)this;
            System.Guid guidApplicationEvents = new System.Guid("0006304E-0000-0000-C000-000000000046");
            cpc.FindConnectionPoint(ref guidApplicationEvents, out cp);
            // The connection point is stored before the list is created, and both are set together
            // here. The add accessors use a null connection point as the sign that neither exists
            // yet.
            m_ApplicationEventsCP = cp;

			
            m_aApplicationEventsHelpers = new System.Collections.ArrayList();
        }
		#endregion

		#region ApplicationEvents events
		/// <summary>
		/// Occurs when Outlook is quitting. This event is fired immediately 
		/// when the object model is no longer available for use by 
		/// other processes.
		///</summary>		
		#region event Application.ApplicationEventsHelpers.Quit
		public virtual new event ApplicationEvents_QuitEventHandler Quit
		{
			add 
            {
            	// Locks on this instance, so adds and removes across every event of both groups
            	// run one at a time. Code elsewhere that locks on this object contends for the
            	// same lock.
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEventsCP == null)
                    {
                        InitApplicationEvents();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_SinkHelper Helper = new ApplicationEvents_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // Each add gets its own sink and its own Advise, even for a handler already
                    // added. The number of live connections therefore equals the number of adds
                    // not yet matched by a remove, and each connection has its own cookie.
                    m_ApplicationEventsCP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_QuitDelegate = value;
                    // The helper is listed only after Advise succeeds. If Advise throws, nothing
                    // is recorded and the finally block still releases the lock.
                    m_aApplicationEventsHelpers.Add(Helper);
				}
				finally
				{
					// The lock is released even when Init, Advise or the list add throws.
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEventsHelpers == null ? 0 : m_aApplicationEventsHelpers.Count;
					// The bound is the count taken before any removal. One call removes at most
					// one helper, the first whose delegate for this event equals value, so a
					// handler added twice has to be removed twice.
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_SinkHelper Helper = (ApplicationEvents_SinkHelper)(m_aApplicationEventsHelpers[i]);
						// One list holds the helpers for every event in this group. Each helper
						// sets only the delegate field of the event it was added for, so helpers
						// made for other events are skipped here.
						if (Helper.m_QuitDelegate == null)
							continue;
						if (Helper.m_QuitDelegate.Equals(value))
						{
							m_aApplicationEventsHelpers.RemoveAt(i);
							// The helper leaves the list before its cookie is unadvised. The
							// cookie is the only handle the connection point accepts for this
							// sink, so it must be the value Advise returned for this same helper.
							m_ApplicationEventsCP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							m_ApplicationEventsCP = null;
                            m_aApplicationEventsHelpers = null;
						}
					}
				}
				finally
				{
					// The lock is released even when Unadvise throws.
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs when Outlook starts, before the Explorer object is created. This is
		/// the ideal event in which to write code to run on startup.
		///</summary>		
		#region event Application.ApplicationEventsHelpers.Startup
		public virtual event ApplicationEvents_StartupEventHandler Startup
		{
			add 
			{
				System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEventsCP == null)
                    {
                        InitApplicationEvents();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_SinkHelper Helper = new ApplicationEvents_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // Same pattern as Quit: a new helper and a new Advise for each add, with the
                    // cookie stored on the helper for the later Unadvise.
                    m_ApplicationEventsCP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_StartupDelegate = value;
                    m_aApplicationEventsHelpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEventsHelpers == null ? 0 : m_aApplicationEventsHelpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_SinkHelper Helper = (ApplicationEvents_SinkHelper)(m_aApplicationEventsHelpers[i]);
						// Skips helpers made for other events in this group, because only the
						// Startup field is set on a Startup helper.
						if (Helper.m_StartupDelegate == null)
							continue;
						if (Helper.m_StartupDelegate.Equals(value))
						{
							m_aApplicationEventsHelpers.RemoveAt(i);
							m_ApplicationEventsCP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							// Reached only when the list held one helper at the start of the call.
							// The next add then rebinds the connection point.
							m_ApplicationEventsCP = null;
                            m_aApplicationEventsHelpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs after the Microsoft Outlook Options property page collection has
		/// been created and before it is displayed, giving you the opportunity
		/// to add custom pages to Microsoft Outlook's Tools/Options dialog box. This
		/// is not a recommended method of adding pages.
		///</summary>		
		#region event Application.ApplicationEventsHelpers.OptionsPagesAdd
		public virtual event ApplicationEvents_OptionsPagesAddEventHandler OptionsPagesAdd
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEventsCP == null)
                    {
                        InitApplicationEvents();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_SinkHelper Helper = new ApplicationEvents_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // Each OptionsPagesAdd handler gets its own connection, and with it its own
                    // cookie.
                    m_ApplicationEventsCP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_OptionsPagesAddDelegate = value;
                    m_aApplicationEventsHelpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEventsHelpers == null ? 0 : m_aApplicationEventsHelpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_SinkHelper Helper = (ApplicationEvents_SinkHelper)(m_aApplicationEventsHelpers[i]);
						if (Helper.m_OptionsPagesAddDelegate == null)
							continue;
						if (Helper.m_OptionsPagesAddDelegate.Equals(value))
						{
							m_aApplicationEventsHelpers.RemoveAt(i);
							m_ApplicationEventsCP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							// Clears the group state only when no other helper was listed at the
							// start of the call.
							m_ApplicationEventsCP = null;
                            m_aApplicationEventsHelpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs when a reminder has been fired.
		///</summary>		
		#region event Application.ApplicationEventsHelpers.Reminder
		public virtual event ApplicationEvents_ReminderEventHandler Reminder
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEventsCP == null)
                    {
                        InitApplicationEvents();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_SinkHelper Helper = new ApplicationEvents_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // Each Reminder handler is advised separately, so every listed helper holds a
                    // live cookie.
                    m_ApplicationEventsCP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_ReminderDelegate = value;
                    m_aApplicationEventsHelpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEventsHelpers == null ? 0 : m_aApplicationEventsHelpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_SinkHelper Helper = (ApplicationEvents_SinkHelper)(m_aApplicationEventsHelpers[i]);
						if (Helper.m_ReminderDelegate == null)
							continue;
						if (Helper.m_ReminderDelegate.Equals(value))
						{
							m_aApplicationEventsHelpers.RemoveAt(i);
							m_ApplicationEventsCP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							// Clears the group state only when the removed helper was the only one
							// at the start of the call.
							m_ApplicationEventsCP = null;
                            m_aApplicationEventsHelpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs each time a new email is received. Use this event to create custom
		/// rules and macros.
		///</summary>		
		#region event Application.ApplicationEventsHelpers.NewMail
		public virtual event ApplicationEvents_NewMailEventHandler NewMail
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEventsCP == null)
                    {
                        InitApplicationEvents();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_SinkHelper Helper = new ApplicationEvents_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // Each NewMail handler is advised separately, so every listed helper holds a
                    // live cookie.
                    m_ApplicationEventsCP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_NewMailDelegate = value;
                    m_aApplicationEventsHelpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEventsHelpers == null ? 0 : m_aApplicationEventsHelpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_SinkHelper Helper = (ApplicationEvents_SinkHelper)(m_aApplicationEventsHelpers[i]);
						if (Helper.m_NewMailDelegate == null)
							continue;
						if (Helper.m_NewMailDelegate.Equals(value))
						{
							m_aApplicationEventsHelpers.RemoveAt(i);
							m_ApplicationEventsCP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							// Clears the group state only when the removed helper was the only one
							// at the start of the call.
							m_ApplicationEventsCP = null;
                            m_aApplicationEventsHelpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs when a new mail item is created and sent by an extension of a composition
		/// window (αInspectors≅). Use this event if you want to keep a special
		/// record of outgoing mail. Use this event to catch a mail item before it can be
		/// edited further.
		///</summary>		
		#region event Application.ApplicationEventsHelpers.ItemSend
		public virtual event ApplicationEvents_ItemSendEventHandler ItemSend
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEventsCP == null)
                    {
                        InitApplicationEvents();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_SinkHelper Helper = new ApplicationEvents_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // Each ItemSend handler is advised separately, so every listed helper holds a
                    // live cookie.
                    m_ApplicationEventsCP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_ItemSendDelegate = value;
                    m_aApplicationEventsHelpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEventsHelpers == null ? 0 : m_aApplicationEventsHelpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_SinkHelper Helper = (ApplicationEvents_SinkHelper)(m_aApplicationEventsHelpers[i]);
						if (Helper.m_ItemSendDelegate == null)
							continue;
						if (Helper.m_ItemSendDelegate.Equals(value))
						{
							m_aApplicationEventsHelpers.RemoveAt(i);
							m_ApplicationEventsCP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							// Clears the group state only when the removed helper was the only one
							// at the start of the call.
							m_ApplicationEventsCP = null;
                            m_aApplicationEventsHelpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		#endregion
		
		#region //ApplicationEvents_10  as part of Application

		#region ApplicationEvents_10 connection point
		/// <summary>
		/// Binds this instance to the ApplicationEvents_10 source interface, using a different IID
		/// from InitApplicationEvents. It is called only while m_ApplicationEvents_10CP is null.
		/// </summary>
		private void InitApplicationEvents_10()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint cp = null;
            System.Runtime.InteropServices.UCOMIConnectionPointContainer cpc = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)this;
            System.Guid guidApplicationEvents_10 = new System.Guid("0006300E-0000-0000-C000-000000000046");
            cpc.FindConnectionPoint(ref guidApplicationEvents_10, out cp);
            // The connection point and its helper list are set together, as in
            // InitApplicationEvents.
            m_ApplicationEvents_10CP = cp;
			
            m_aApplicationEvents_10Helpers = new System.Collections.ArrayList();
        }		
		#endregion

		#region ApplicationEvents_10 events
		/// <summary>
		/// Occurs when the Outlook object model MAPI session is established.
		///</summary>		
		#region event Application.ApplicationEvents_10Helpers.MAPILogonComplete
		public virtual event ApplicationEvents_10_MAPILogonCompleteEventHandler MAPILogonComplete
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEvents_10CP == null)
                    {
                        InitApplicationEvents_10();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_10_SinkHelper Helper = new ApplicationEvents_10_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // Uses the ApplicationEvents_10 connection point, so MAPILogonComplete
                    // handlers are counted apart from the ApplicationEvents group.
                    m_ApplicationEvents_10CP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_MAPILogonCompleteDelegate = value;
                    m_aApplicationEvents_10Helpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEvents_10Helpers == null ? 0 : m_aApplicationEvents_10Helpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_10_SinkHelper Helper = (ApplicationEvents_10_SinkHelper)(m_aApplicationEvents_10Helpers[i]);
						if (Helper.m_MAPILogonCompleteDelegate == null)
							continue;
						// Delegate Equals compares the target and the method. A new delegate built
						// over the same method and instance therefore matches the one that was
						// added.
						if (Helper.m_MAPILogonCompleteDelegate.Equals(value))
						{
							m_aApplicationEvents_10Helpers.RemoveAt(i);
							m_ApplicationEvents_10CP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							// Runs only when this was the sole ApplicationEvents_10 helper at the
							// start of the call. The ApplicationEvents connection point is left as
							// it is.
							m_ApplicationEvents_10CP = null;
                            m_aApplicationEvents_10Helpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs when an Advanced Find search is manually terminated by a user or
		/// programmatically by using the Search.Stop method.
		///</summary>		
		#region event Application.ApplicationEvents_10Helpers.AdvancedSearchStopped
		public virtual event ApplicationEvents_10_AdvancedSearchStoppedEventHandler AdvancedSearchStopped
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEvents_10CP == null)
                    {
                        InitApplicationEvents_10();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_10_SinkHelper Helper = new ApplicationEvents_10_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // Each AdvancedSearchStopped handler is advised separately on the
                    // ApplicationEvents_10 point.
                    m_ApplicationEvents_10CP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_AdvancedSearchStoppedDelegate = value;
                    m_aApplicationEvents_10Helpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEvents_10Helpers == null ? 0 : m_aApplicationEvents_10Helpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_10_SinkHelper Helper = (ApplicationEvents_10_SinkHelper)(m_aApplicationEvents_10Helpers[i]);
						if (Helper.m_AdvancedSearchStoppedDelegate == null)
							continue;
						if (Helper.m_AdvancedSearchStoppedDelegate.Equals(value))
						{
							m_aApplicationEvents_10Helpers.RemoveAt(i);
							m_ApplicationEvents_10CP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							// Clears the ApplicationEvents_10 state only when this was the sole
							// helper at the start of the call.
							m_ApplicationEvents_10CP = null;
                            m_aApplicationEvents_10Helpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs when an Advanced Search has completed.
		///</summary>		
		#region event Application.ApplicationEvents_10Helpers.AdvancedSearchComplete
		public virtual event ApplicationEvents_10_AdvancedSearchCompleteEventHandler AdvancedSearchComplete
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEvents_10CP == null)
                    {
                        InitApplicationEvents_10();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_10_SinkHelper Helper = new ApplicationEvents_10_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // Each AdvancedSearchComplete handler is advised separately on the
                    // ApplicationEvents_10 point.
                    m_ApplicationEvents_10CP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_AdvancedSearchCompleteDelegate = value;
                    m_aApplicationEvents_10Helpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEvents_10Helpers == null ? 0 : m_aApplicationEvents_10Helpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_10_SinkHelper Helper = (ApplicationEvents_10_SinkHelper)(m_aApplicationEvents_10Helpers[i]);
						if (Helper.m_AdvancedSearchCompleteDelegate == null)
							continue;
						if (Helper.m_AdvancedSearchCompleteDelegate.Equals(value))
						{
							m_aApplicationEvents_10Helpers.RemoveAt(i);
							m_ApplicationEvents_10CP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							// Clears the ApplicationEvents_10 state only when this was the sole
							// helper at the start of the call.
							m_ApplicationEvents_10CP = null;
                            m_aApplicationEvents_10Helpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs when Outlook is quitting. This event is fired immediately
		/// when the object model is no longer available for use by
		/// other processes.
		///</summary>		
		#region event Application.ApplicationEvents_10Helpers.Quit
		public virtual event ApplicationEvents_10_QuitEventHandler ApplicationEvents_10_Quit
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEvents_10CP == null)
                    {
                        InitApplicationEvents_10();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_10_SinkHelper Helper = new ApplicationEvents_10_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    m_ApplicationEvents_10CP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_QuitDelegate = value;
                    m_aApplicationEvents_10Helpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEvents_10Helpers == null ? 0 : m_aApplicationEvents_10Helpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_10_SinkHelper Helper = (ApplicationEvents_10_SinkHelper)(m_aApplicationEvents_10Helpers[i]);
						// Only helpers added through ApplicationEvents_10_Quit set this field,
						// because the ApplicationEvents Quit helpers live in the other list.
						if (Helper.m_QuitDelegate == null)
							continue;
						if (Helper.m_QuitDelegate.Equals(value))
						{
							m_aApplicationEvents_10Helpers.RemoveAt(i);
							m_ApplicationEvents_10CP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							m_ApplicationEvents_10CP = null;
                            m_aApplicationEvents_10Helpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs when Outlook starts, before the Explorer object is created. This is
		/// the ideal event in which to write code to run on startup.
		///</summary>		
		#region event Application.ApplicationEvents_10Helpers.Startup
		public virtual event ApplicationEvents_10_StartupEventHandler ApplicationEvents_10_Startup
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEvents_10CP == null)
                    {
                        InitApplicationEvents_10();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_10_SinkHelper Helper = new ApplicationEvents_10_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    m_ApplicationEvents_10CP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_StartupDelegate = value;
                    m_aApplicationEvents_10Helpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEvents_10Helpers == null ? 0 : m_aApplicationEvents_10Helpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_10_SinkHelper Helper = (ApplicationEvents_10_SinkHelper)(m_aApplicationEvents_10Helpers[i]);
						if (Helper.m_StartupDelegate == null)
							continue;
						if (Helper.m_StartupDelegate.Equals(value))
						{
							m_aApplicationEvents_10Helpers.RemoveAt(i);
							m_ApplicationEvents_10CP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							m_ApplicationEvents_10CP = null;
                            m_aApplicationEvents_10Helpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs after the Microsoft Outlook Options property page collection has
		/// been created and before it is displayed, giving you the opportunity
		/// to add custom pages to Microsoft Outlook's Tools/Options dialog box. This
		/// is not a recommended method of adding pages.
		///</summary>		
		#region event Application.ApplicationEvents_10Helpers.OptionsPagesAdd
		public virtual event ApplicationEvents_10_OptionsPagesAddEventHandler ApplicationEvents_10_OptionsPagesAdd
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEvents_10CP == null)
                    {
                        InitApplicationEvents_10();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_10_SinkHelper Helper = new ApplicationEvents_10_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // This is the ApplicationEvents_10 counterpart of OptionsPagesAdd, with its
                    // own helper list.
                    m_ApplicationEvents_10CP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_OptionsPagesAddDelegate = value;
                    m_aApplicationEvents_10Helpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEvents_10Helpers == null ? 0 : m_aApplicationEvents_10Helpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_10_SinkHelper Helper = (ApplicationEvents_10_SinkHelper)(m_aApplicationEvents_10Helpers[i]);
						if (Helper.m_OptionsPagesAddDelegate == null)
							continue;
						if (Helper.m_OptionsPagesAddDelegate.Equals(value))
						{
							m_aApplicationEvents_10Helpers.RemoveAt(i);
							m_ApplicationEvents_10CP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							m_ApplicationEvents_10CP = null;
                            m_aApplicationEvents_10Helpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs when a reminder has been fired.
		///</summary>		
		#region event Application.ApplicationEvents_10Helpers.Reminder
		public virtual event ApplicationEvents_10_ReminderEventHandler ApplicationEvents_10_Reminder
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEvents_10CP == null)
                    {
                        InitApplicationEvents_10();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_10_SinkHelper Helper = new ApplicationEvents_10_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // This is the ApplicationEvents_10 counterpart of Reminder, with its own
                    // helper list.
                    m_ApplicationEvents_10CP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_ReminderDelegate = value;
                    m_aApplicationEvents_10Helpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEvents_10Helpers == null ? 0 : m_aApplicationEvents_10Helpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_10_SinkHelper Helper = (ApplicationEvents_10_SinkHelper)(m_aApplicationEvents_10Helpers[i]);
						if (Helper.m_ReminderDelegate == null)
							continue;
						if (Helper.m_ReminderDelegate.Equals(value))
						{
							m_aApplicationEvents_10Helpers.RemoveAt(i);
							m_ApplicationEvents_10CP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							m_ApplicationEvents_10CP = null;
                            m_aApplicationEvents_10Helpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs each time a new email is received. Use this event to create custom
		/// rules and macros.
		///</summary>		
		#region event Application.ApplicationEvents_10Helpers.NewMail
		public virtual event ApplicationEvents_10_NewMailEventHandler ApplicationEvents_10_NewMail
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEvents_10CP == null)
                    {
                        InitApplicationEvents_10();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_10_SinkHelper Helper = new ApplicationEvents_10_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // This is the ApplicationEvents_10 counterpart of NewMail, with its own helper
                    // list.
                    m_ApplicationEvents_10CP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_NewMailDelegate = value;
                    m_aApplicationEvents_10Helpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEvents_10Helpers == null ? 0 : m_aApplicationEvents_10Helpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_10_SinkHelper Helper = (ApplicationEvents_10_SinkHelper)(m_aApplicationEvents_10Helpers[i]);
						if (Helper.m_NewMailDelegate == null)
							continue;
						if (Helper.m_NewMailDelegate.Equals(value))
						{
							m_aApplicationEvents_10Helpers.RemoveAt(i);
							m_ApplicationEvents_10CP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							m_ApplicationEvents_10CP = null;
                            m_aApplicationEvents_10Helpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		
		/// <summary>
		/// Occurs when a new mail item is created and sent by an extension of a composition
		/// window (αInspectors≅). Use this event if you want to keep a special
		/// record of outgoing mail. Use this event to catch a mail item before it can be
		/// edited further.
		///</summary>		
		#region event Application.ApplicationEvents_10Helpers.ItemSend
		public virtual event ApplicationEvents_10_ItemSendEventHandler ApplicationEvents_10_ItemSend
		{
			add 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
	              	if (m_ApplicationEvents_10CP == null)
                    {
                        InitApplicationEvents_10();
                    }
                       
					//Create a helperobject                    
                    ApplicationEvents_10_SinkHelper Helper = new ApplicationEvents_10_SinkHelper();
                    //Advise the connectionpoint of the helperobject,
                    //so that we can get events
                    int Cookie = 0;
                    // This is the ApplicationEvents_10 counterpart of ItemSend, with its own
                    // helper list.
                    m_ApplicationEvents_10CP.Advise(Helper, out Cookie );
                    //Set the Cookie
                    Helper.m_dwCookie = Cookie;
                    // Set the delegate
                    Helper.m_ItemSendDelegate = value;
                    m_aApplicationEvents_10Helpers.Add(Helper);
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
			
			remove 
            {
            	System.Threading.Monitor.Enter(this);
				try
				{
					int counter =  m_aApplicationEvents_10Helpers == null ? 0 : m_aApplicationEvents_10Helpers.Count;
					for (int i = 0; i < counter; i++)
					{
						ApplicationEvents_10_SinkHelper Helper = (ApplicationEvents_10_SinkHelper)(m_aApplicationEvents_10Helpers[i]);
						if (Helper.m_ItemSendDelegate == null)
							continue;
						if (Helper.m_ItemSendDelegate.Equals(value))
						{
							m_aApplicationEvents_10Helpers.RemoveAt(i);
							m_ApplicationEvents_10CP.Unadvise(Helper.m_dwCookie);
							//Make sure we release the connectionpoint and set the member to null
							//so that get a chance to update the connectionpoint
							//check if there were more sinks
							if (counter > 1)
								break;
							// Clears the ApplicationEvents_10 state only when this was the sole
							// helper at the start of the call.
							m_ApplicationEvents_10CP = null;
                            m_aApplicationEvents_10Helpers = null;
						}
					}
				}
				finally
				{
					System.Threading.Monitor.Exit(this);
				}
			}
		}
		#endregion
		#endregion
		#endregion

		#region Construction
		/// <summary>
		/// Class Application constructor
		///</summary>
		public Application(){}

		/// <summary>
		/// New Application starts the server that OUTLOOK_SERVER names, when it names one.
		///</summary>
		static Application()
		{
			if (OutlookServer.Path != null)
				ExtensibleClassFactory.RegisterObjectCreationCallback(OutlookServer.Start);
		}
		
		/// <summary>
		/// Releases resources allocated to this object.
		///</summary>
		public virtual void Dispose()
		{
			 // Only finalization is suppressed here. Helpers stay in their lists and keep their
			 // cookies until their handlers are removed.
			 GC.SuppressFinalize(this);
		}
		#endregion
	}
}

/*
 * Connects COM connection-point events to .NET delegates for sync objects and explorer windows.
 * SyncObject finds its connection point when the first handler is added, then gives each added
 * handler its own sink helper, advised separately, and keeps that helper and its cookie in a list.
 * Removing a handler unadvises the first helper holding an equal delegate, and drops the
 * connection point and list once the last helper goes. The sink helpers implement the event
 * interfaces and forward each incoming call to the delegate stored for that event. When no
 * delegate is stored they do nothing, or the ExplorerEvents_10 helper returns 0.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
	/// <summary>
	/// The source calls every advised sink for every event, yet each sink built by SyncObject holds
	/// one delegate, so a sink added for SyncEnd also receives Progress calls and ignores them
	/// through the null checks below.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class SyncObjectEvents_SinkHelper : SyncObjectEvents
	{
		/// <summary>
		/// Each add accessor sets just one of these four delegate slots, and the other three stay
		/// null.
		/// </summary>
		public SyncObjectEvents_SyncEndEventHandler m_SyncEndDelegate;

		public SyncObjectEvents_OnErrorEventHandler m_OnErrorDelegate;

		public SyncObjectEvents_ProgressEventHandler m_ProgressDelegate;

		public SyncObjectEvents_SyncStartEventHandler m_SyncStartDelegate;

		/// <summary>
		/// Cookie returned by Advise for this sink, passed back to Unadvise so the matching remove
		/// detaches exactly this sink and no other.
		/// </summary>
		public int m_dwCookie;

		public void SyncEnd()
		{
			if (m_SyncEndDelegate != null)
			{
				m_SyncEndDelegate();
			}
		}

		public void OnError(int Code, string Description)
		{
			if (m_OnErrorDelegate != null)
			{
				m_OnErrorDelegate(Code, Description);
			}
		}

		/// <summary>
		/// Value and Max are handed to the handler unchanged, and this helper neither checks nor
		/// scales them.
		/// </summary>
		public void Progress(OlSyncState State, string Description, int Value, int Max)
		{
			if (m_ProgressDelegate != null)
			{
				m_ProgressDelegate(State, Description, Value, Max);
			}
		}

		public void SyncStart()
		{
			if (m_SyncStartDelegate != null)
			{
				m_SyncStartDelegate();
			}
		}

		/// <summary>
		/// Starts with no delegates and a zero cookie, and the add accessors fill in the real
		/// cookie right after Advise.
		/// </summary>
		internal SyncObjectEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_SyncEndDelegate = null;
			m_OnErrorDelegate = null;
			m_ProgressDelegate = null;
			m_SyncStartDelegate = null;
		}
	}
	/// <summary>
	/// Events on this class are wired lazily: no connection point or helper list exists until a
	/// handler is added, and both are cleared again once the last handler is removed.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("00063084-0000-0000-c000-000000000046")]
	public class SyncObject : __SyncObject, SyncObjectEvents_Event
	{
		/// <summary>
		/// Holds one sink helper per added handler, in the order they were added, and is null
		/// whenever no handler is attached.
		/// </summary>
		private System.Collections.ArrayList m_aSyncObjectEventsHelpers;

		/// <summary>
		/// Set by InitSyncObjectEvents and cleared by the remove accessors, and the add accessors
		/// use null here as the signal to look it up again.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_SyncObjectEventsCP;

		/// <summary>
		/// Synchronized accessors lock on this instance, so adds and removes for all four events
		/// run one at a time and share one list and connection point.
		/// </summary>
		public virtual event SyncObjectEvents_SyncEndEventHandler SyncEnd
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				checked
				{
					// InitSyncObjectEvents also creates the helper list, so the Add at the end of
					// this accessor relies on this step having run.
					if (m_SyncObjectEventsCP == null)
					{
						InitSyncObjectEvents();
					}
					// Adding the same delegate twice creates two helpers and two Advise calls, so
					// the handler then runs twice per event.
					SyncObjectEvents_SinkHelper sinkHelper = new SyncObjectEvents_SinkHelper();
					int pdwCookie = 0;
					// Advise comes before the delegate is stored, and if it throws, the helper is
					// neither stored nor listed.
					m_SyncObjectEventsCP.Advise(sinkHelper, out pdwCookie);
					sinkHelper.m_dwCookie = pdwCookie;
					sinkHelper.m_SyncEndDelegate = value;
					m_aSyncObjectEventsHelpers.Add(sinkHelper);
				}
			}
			// Removes one registration: the first helper whose SyncEnd delegate equals value.
			// Helpers added for other events never match here because their SyncEnd slot is null.
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				// A null list means nothing was ever added or the last handler was already
				// removed, and that case returns without touching the connection point.
				int count = m_aSyncObjectEventsHelpers == null ? 0 : m_aSyncObjectEventsHelpers.Count;
				int i = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					SyncObjectEvents_SinkHelper sinkHelper = (SyncObjectEvents_SinkHelper)m_aSyncObjectEventsHelpers[i];
					// Delegate equality compares target and method, so an equal delegate built
					// separately from the original still matches. Example: helpers [A, B, A] with
					// value A, and only index 0 is removed.
					if (sinkHelper.m_SyncEndDelegate != null && sinkHelper.m_SyncEndDelegate.Equals(value))
					{
						m_aSyncObjectEventsHelpers.RemoveAt(i);
						// Unadvise uses the helper's own cookie, so the remaining sinks stay
						// connected.
						m_SyncObjectEventsCP.Unadvise(sinkHelper.m_dwCookie);
						// count was taken before RemoveAt, so count <= 1 means the sink just
						// removed was the last one.
						if (count <= 1)
						{
							m_SyncObjectEventsCP = null;
							m_aSyncObjectEventsHelpers = null;
						}
						break;
					}
					checked
					{
						i++;
					}
				}
				while (i < count);
			}
		}

		/// <summary>
		/// Same add and remove pattern as SyncEnd, with the handler kept in the OnError slot of its
		/// own helper.
		/// </summary>
		public virtual event SyncObjectEvents_OnErrorEventHandler OnError
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				checked
				{
					if (m_SyncObjectEventsCP == null)
					{
						InitSyncObjectEvents();
					}
					SyncObjectEvents_SinkHelper sinkHelper = new SyncObjectEvents_SinkHelper();
					int pdwCookie = 0;
					m_SyncObjectEventsCP.Advise(sinkHelper, out pdwCookie);
					sinkHelper.m_dwCookie = pdwCookie;
					sinkHelper.m_OnErrorDelegate = value;
					m_aSyncObjectEventsHelpers.Add(sinkHelper);
				}
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				int count = m_aSyncObjectEventsHelpers == null ? 0 : m_aSyncObjectEventsHelpers.Count;
				int i = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					SyncObjectEvents_SinkHelper sinkHelper = (SyncObjectEvents_SinkHelper)m_aSyncObjectEventsHelpers[i];
					if (sinkHelper.m_OnErrorDelegate != null && sinkHelper.m_OnErrorDelegate.Equals(value))
					{
						m_aSyncObjectEventsHelpers.RemoveAt(i);
						m_SyncObjectEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if (count <= 1)
						{
							m_SyncObjectEventsCP = null;
							m_aSyncObjectEventsHelpers = null;
						}
						break;
					}
					checked
					{
						i++;
					}
				}
				while (i < count);
			}
		}

		/// <summary>
		/// Same pattern as SyncEnd, and each Progress handler gets its own advised helper.
		/// </summary>
		public virtual event SyncObjectEvents_ProgressEventHandler Progress
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				checked
				{
					if (m_SyncObjectEventsCP == null)
					{
						InitSyncObjectEvents();
					}
					SyncObjectEvents_SinkHelper sinkHelper = new SyncObjectEvents_SinkHelper();
					int pdwCookie = 0;
					m_SyncObjectEventsCP.Advise(sinkHelper, out pdwCookie);
					sinkHelper.m_dwCookie = pdwCookie;
					sinkHelper.m_ProgressDelegate = value;
					m_aSyncObjectEventsHelpers.Add(sinkHelper);
				}
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				int count = m_aSyncObjectEventsHelpers == null ? 0 : m_aSyncObjectEventsHelpers.Count;
				int i = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					SyncObjectEvents_SinkHelper sinkHelper = (SyncObjectEvents_SinkHelper)m_aSyncObjectEventsHelpers[i];
					if (sinkHelper.m_ProgressDelegate != null && sinkHelper.m_ProgressDelegate.Equals(value))
					{
						m_aSyncObjectEventsHelpers.RemoveAt(i);
						m_SyncObjectEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if (count <= 1)
						{
							m_SyncObjectEventsCP = null;
							m_aSyncObjectEventsHelpers = null;
						}
						break;
					}
					checked
					{
						i++;
					}
				}
				while (i < count);
			}
		}

		/// <summary>
		/// Same pattern as SyncEnd, with the handler kept in the SyncStart slot.
		/// </summary>
		public virtual event SyncObjectEvents_SyncStartEventHandler SyncStart
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				checked
				{
					if (m_SyncObjectEventsCP == null)
					{
						InitSyncObjectEvents();
					}
					SyncObjectEvents_SinkHelper sinkHelper = new SyncObjectEvents_SinkHelper();
					int pdwCookie = 0;
					m_SyncObjectEventsCP.Advise(sinkHelper, out pdwCookie);
					sinkHelper.m_dwCookie = pdwCookie;
					sinkHelper.m_SyncStartDelegate = value;
					m_aSyncObjectEventsHelpers.Add(sinkHelper);
				}
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				int count = m_aSyncObjectEventsHelpers == null ? 0 : m_aSyncObjectEventsHelpers.Count;
				int i = 0;
				if (0 >= count)
				{
					return;
				}
				do
				{
					SyncObjectEvents_SinkHelper sinkHelper = (SyncObjectEvents_SinkHelper)m_aSyncObjectEventsHelpers[i];
					if (sinkHelper.m_SyncStartDelegate != null && sinkHelper.m_SyncStartDelegate.Equals(value))
					{
						m_aSyncObjectEventsHelpers.RemoveAt(i);
						m_SyncObjectEventsCP.Unadvise(sinkHelper.m_dwCookie);
						if (count <= 1)
						{
							m_SyncObjectEventsCP = null;
							m_aSyncObjectEventsHelpers = null;
						}
						break;
					}
					checked
					{
						i++;
					}
				}
				while (i < count);
			}
	}

	/// <summary>
	/// Empty, so the event list and connection point stay null until the first add.
	/// </summary>
	internal SyncObject() 
	{
	}

	/// <summary>
	/// Looks up the non-public Finalize declared on object and invokes it on this instance, then
	/// tells the garbage collector not to run the finalizer for it again.
	/// </summary>
	public virtual void Dispose()
	{
		typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
		System.GC.SuppressFinalize(this);
	}

	/// <summary>
	/// Called from the add accessors when no connection point is held. It replaces the helper list
	/// with a new empty one, so it is only expected to run while no helpers are listed.
	/// </summary>
	private void InitSyncObjectEvents()
	{
		System.Runtime.InteropServices.UCOMIConnectionPoint cP = null;
		// The cast asks the underlying COM object for its connection-point container interface,
		// and it throws if the object does not provide one.
		UCOMIConnectionPointContainer uCOMIConnectionPointContainer = (UCOMIConnectionPointContainer)this;
		// Interface ID of the event interface whose connection point is wanted, built from its
		// sixteen bytes.
		Guid riid = new Guid(new byte[16]
		{
			133,
			48,
			6,
			0,
			0,
			0,
			0,
			0,
			192,
			0,
			0,
			0,
			0,
			0,
			0,
			70
		});
		// FindConnectionPoint returns the connection point for that interface through cP, and the
		// interface is passed by ref.
		uCOMIConnectionPointContainer.FindConnectionPoint(ref riid, out cP);
		m_SyncObjectEventsCP = cP;
		// A new list is made each time the connection point is found again, after the previous
		// list was dropped by the last remove.
		m_aSyncObjectEventsHelpers = new System.Collections.ArrayList();
	}
}
	/// <summary>
	/// Forwards the explorer window events to whichever delegates have been stored, and an event
	/// with no delegate is ignored.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class ExplorerEvents_SinkHelper : ExplorerEvents
	{
		/// <summary>
		/// Each field holds the handler for the event of the same name, and a null field means that
		/// event is skipped.
		/// </summary>
		public ExplorerEvents_CloseEventHandler m_CloseDelegate;
		public ExplorerEvents_SelectionChangeEventHandler m_SelectionChangeDelegate;
		public ExplorerEvents_DeactivateEventHandler m_DeactivateDelegate;
		public ExplorerEvents_BeforeViewSwitchEventHandler m_BeforeViewSwitchDelegate;
		public ExplorerEvents_ViewSwitchEventHandler m_ViewSwitchDelegate;
		public ExplorerEvents_BeforeFolderSwitchEventHandler m_BeforeFolderSwitchDelegate;
		public ExplorerEvents_FolderSwitchEventHandler m_FolderSwitchDelegate;
		public ExplorerEvents_ActivateEventHandler m_ActivateDelegate;
		public int m_dwCookie;
		public void Close()
		{
			if (m_CloseDelegate != null)
			{
				m_CloseDelegate();
			}
		}
		public void SelectionChange()
		{
			if (m_SelectionChangeDelegate != null)
			{
				m_SelectionChangeDelegate();
			}
		}
		public void Deactivate()
		{
			if (m_DeactivateDelegate != null)
			{
				m_DeactivateDelegate();
			}
		}
		/// <summary>
		/// Cancel is passed by ref to the handler, so a value the handler sets reaches the caller
		/// of this method.
		/// </summary>
		public void BeforeViewSwitch(object ViewInfo, ref bool Cancel)
		{
			if (m_BeforeViewSwitchDelegate != null)
			{
				m_BeforeViewSwitchDelegate(ViewInfo, ref Cancel);
			}
		}
		public void ViewSwitch()
		{
			if (m_ViewSwitchDelegate != null)
			{
				m_ViewSwitchDelegate();
			}
		}
		public void BeforeFolderSwitch(object NewFolder, ref bool Cancel)
		{
			if (m_BeforeFolderSwitchDelegate != null)
			{
				m_BeforeFolderSwitchDelegate(NewFolder, ref Cancel);
			}
		}
		public void FolderSwitch()
		{
			if (m_FolderSwitchDelegate != null)
			{
				m_FolderSwitchDelegate();
			}
		}
		public void Activate()
		{
			if (m_ActivateDelegate != null)
			{
				m_ActivateDelegate();
			}
		}
		internal ExplorerEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_CloseDelegate = null;
			m_SelectionChangeDelegate = null;
			m_DeactivateDelegate = null;
			m_BeforeViewSwitchDelegate = null;
			m_ViewSwitchDelegate = null;
			m_BeforeFolderSwitchDelegate = null;
			m_FolderSwitchDelegate = null;
			m_ActivateDelegate = null;
		}
	}
	/// <summary>
	/// Same forwarding as ExplorerEvents_SinkHelper, but every method returns an int from the
	/// handler, and the extra Before events carry a ref Cancel.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class ExplorerEvents_10_SinkHelper : ExplorerEvents_10
	{
		public ExplorerEvents_10_BeforeItemPasteEventHandler m_BeforeItemPasteDelegate;
		public ExplorerEvents_10_BeforeItemCutEventHandler m_BeforeItemCutDelegate;
		public ExplorerEvents_10_BeforeItemCopyEventHandler m_BeforeItemCopyDelegate;
		public ExplorerEvents_10_BeforeSizeEventHandler m_BeforeSizeDelegate;
		public ExplorerEvents_10_BeforeMoveEventHandler m_BeforeMoveDelegate;
		public ExplorerEvents_10_BeforeMinimizeEventHandler m_BeforeMinimizeDelegate;
		public ExplorerEvents_10_BeforeMaximizeEventHandler m_BeforeMaximizeDelegate;
		public ExplorerEvents_10_CloseEventHandler m_CloseDelegate;
		public ExplorerEvents_10_SelectionChangeEventHandler m_SelectionChangeDelegate;
		public ExplorerEvents_10_DeactivateEventHandler m_DeactivateDelegate;
		public ExplorerEvents_10_BeforeViewSwitchEventHandler m_BeforeViewSwitchDelegate;
		public ExplorerEvents_10_ViewSwitchEventHandler m_ViewSwitchDelegate;
		public ExplorerEvents_10_BeforeFolderSwitchEventHandler m_BeforeFolderSwitchDelegate;
		public ExplorerEvents_10_FolderSwitchEventHandler m_FolderSwitchDelegate;
		public ExplorerEvents_10_ActivateEventHandler m_ActivateDelegate;
		public int m_dwCookie;
		/// <summary>
		/// ClipboardContent is also passed by ref, so the handler can replace it as well as set
		/// Cancel.
		/// </summary>
		public void BeforeItemPaste(ref object ClipboardContent, MAPIFolder Target, ref bool Cancel)
		{
			if (m_BeforeItemPasteDelegate != null)
			{
				m_BeforeItemPasteDelegate(ref ClipboardContent, Target, ref Cancel);
			}
		}

		public void BeforeItemCut(ref bool Cancel)
		{
			if (m_BeforeItemCutDelegate != null)
			{
				m_BeforeItemCutDelegate(ref Cancel);
			}
		}

		public void BeforeItemCopy(ref bool Cancel)
		{
			if (m_BeforeItemCopyDelegate != null)
			{
				m_BeforeItemCopyDelegate(ref Cancel);
			}
		}

		/// <summary>
		/// Returns whatever the handler returns, and the method returns 0 when no handler is
		/// stored.
		/// </summary>
		public int BeforeSize(ref bool Cancel)
		{
			if (m_BeforeSizeDelegate != null)
			{
				return m_BeforeSizeDelegate(ref Cancel);
			}
			return 0;
		}
		public int BeforeMove(ref bool Cancel)
		{
			if (m_BeforeMoveDelegate != null)
			{
				return m_BeforeMoveDelegate(ref Cancel);
			}
			return 0;
		}

		public int BeforeMinimize(ref bool Cancel)
		{
			if (m_BeforeMinimizeDelegate != null)
			{
				return m_BeforeMinimizeDelegate(ref Cancel);
			}
			return 0;
		}
		public int BeforeMaximize(ref bool Cancel)
		{
			if (m_BeforeMaximizeDelegate != null)
			{
				return m_BeforeMaximizeDelegate(ref Cancel);
			}
			return 0;
		}
		public int Close()
		{
			if (m_CloseDelegate != null)
			{
				return m_CloseDelegate();
			}
			return 0;
		}
		public int SelectionChange()
		{
			if (m_SelectionChangeDelegate != null)
			{
				return m_SelectionChangeDelegate();
			}
			return 0;
		}
		public int Deactivate()
		{
			if (m_DeactivateDelegate != null)
			{
				return m_DeactivateDelegate();
			}
			return 0;
		}
		public int BeforeViewSwitch(object ViewInfo, ref bool Cancel)
		{
			if (m_BeforeViewSwitchDelegate != null)
			{
				return m_BeforeViewSwitchDelegate(ViewInfo, ref Cancel);
			}
			return 0;
		}
		public int ViewSwitch()
		{
			if (m_ViewSwitchDelegate != null)
			{
				return m_ViewSwitchDelegate();
			}
			return 0;
		}
		public int BeforeFolderSwitch(object NewFolder, ref bool Cancel)
		{
			if (m_BeforeFolderSwitchDelegate != null)
			{
				return m_BeforeFolderSwitchDelegate(NewFolder, ref Cancel);
			}
			return 0;
		}
		public int FolderSwitch()
		{
			if (m_FolderSwitchDelegate != null)
			{
				return m_FolderSwitchDelegate();
			}
			return 0;
		}
		public int Activate()
		{
			if (m_ActivateDelegate != null)
			{
				return m_ActivateDelegate();
			}
			return 0;
		}
		/// <summary>
		/// Clears the cookie and all fifteen delegate slots, so a new helper forwards nothing until
		/// its delegates are set.
		/// </summary>
		internal ExplorerEvents_10_SinkHelper()
		{
			m_dwCookie = 0;
			m_BeforeItemPasteDelegate = null;
			m_BeforeItemCutDelegate = null;
			m_BeforeItemCopyDelegate = null;
			m_BeforeSizeDelegate = null;
			m_BeforeMoveDelegate = null;
			m_BeforeMinimizeDelegate = null;
			m_BeforeMaximizeDelegate = null;
			m_CloseDelegate = null;
			m_SelectionChangeDelegate = null;
			m_DeactivateDelegate = null;
			m_BeforeViewSwitchDelegate = null;
			m_ViewSwitchDelegate = null;
			m_BeforeFolderSwitchDelegate = null;
			m_FolderSwitchDelegate = null;
			m_ActivateDelegate = null;
		}
	}
}

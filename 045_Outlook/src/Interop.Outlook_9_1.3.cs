namespace Outlook {
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System;

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	[GuidAttribute("00063053-0000-0000-C000-000000000046")]
	public partial class Explorers : __Explorers, ExplorersEvents_Event {
		UCOMIConnectionPoint m_ExplorersEventsCP;

		ArrayList m_aExplorersEventsHelpers;

		/// <summary>
		/// Finds the client's connection point for this event interface and starts an empty helper
		/// list; add_NewExplorer runs it on first use and again after the last handler is removed.
		/// </summary>
		void InitExplorersEvents() {
			UCOMIConnectionPoint pCP = null;
			UCOMIConnectionPointContainer pCPContainer = (UCOMIConnectionPointContainer)this;
			// The sixteen bytes form the interface id passed to FindConnectionPoint; they must
			// match the event interface the sink helpers implement.
			System.Guid outTemp; byte[] outBytes = new byte[16]; outBytes[0] = 0x78; outBytes[1] = 0x30; outBytes[2] = 0x6; outBytes[3] = 0x0; outBytes[4] = 0x0; outBytes[5] = 0x0; outBytes[6] = 0x0; outBytes[7] = 0x0; outBytes[8] = 0xc0; outBytes[9] = 0x0; outBytes[10] = 0x0; outBytes[11] = 0x0; outBytes[12] = 0x0; outBytes[13] = 0x0; outBytes[14] = 0x0; outBytes[15] = 0x46; outTemp = new System.Guid(outBytes);
			pCPContainer.FindConnectionPoint(ref outTemp, out pCP);
			m_ExplorersEventsCP = (UCOMIConnectionPoint)pCP;
			m_aExplorersEventsHelpers = new ArrayList();
		}

		public override void add_NewExplorer(ExplorersEvents_NewExplorerEventHandler NewExplorerEvent) {
			// Lazy setup, Advise and the list update share one lock on this object, so two threads
			// adding at once cannot both run the init or leave the list and connection point out
			// of step.
			lock(this) {
				if (m_ExplorersEventsCP == null) {
					InitExplorersEvents();
				}

				ExplorersEvents_SinkHelper pSinkHelper = new ExplorersEvents_SinkHelper();
				int nCookie = 0;
				// Every handler gets its own sink object and its own Advise call, so the client
				// holds one connection per handler and one cookie per sink.
				m_ExplorersEventsCP.Advise(pSinkHelper, out nCookie);
				// The cookie is the only key Unadvise accepts, so it must be kept on the sink that
				// was advised.
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_NewExplorerDelegate = NewExplorerEvent;
				m_aExplorersEventsHelpers.Add(pSinkHelper);
			}
		}

		public override void remove_NewExplorer(ExplorersEvents_NewExplorerEventHandler NewExplorerEvent) {
			lock(this) {
				// A null list means nothing was ever added, or the last handler was already
				// removed; removing is then a no-op rather than an error.
				if (m_aExplorersEventsHelpers == null) return;
				int nCount = m_aExplorersEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					ExplorersEvents_SinkHelper pSinkHelper = (ExplorersEvents_SinkHelper)m_aExplorersEventsHelpers[i];
					// Only the first helper whose delegate equals the handler is removed, so a
					// handler added twice needs two removals before it stops firing.
					if (((pSinkHelper.m_NewExplorerDelegate != null) && (pSinkHelper.m_NewExplorerDelegate.Equals(NewExplorerEvent)))) {
						m_aExplorersEventsHelpers.RemoveAt(i);
						m_ExplorersEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						// nCount was read before RemoveAt, so a value of 1 means the list is now
						// empty; dropping both fields lets the next add look up the connection
						// point again through InitExplorersEvents.
						if (nCount == 1) {
							m_ExplorersEventsCP = null;
							m_aExplorersEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		internal Explorers() {}

		/// <summary>
		/// Runs the finalizer at once, then tells the runtime not to run it again.
		/// </summary>
		public virtual void Dispose() {
			Finalize();			GC.SuppressFinalize(this);		}
	}

	[GuidAttribute("00063054-0000-0000-C000-000000000046")]
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public partial class Inspectors : __Inspectors, InspectorsEvents_Event {
		UCOMIConnectionPoint m_InspectorsEventsCP;

		ArrayList m_aInspectorsEventsHelpers;

		/// <summary>
		/// Same lazy setup as for the explorers, using this collection's event interface id.
		/// </summary>
		void InitInspectorsEvents() {
			UCOMIConnectionPoint pCP = null;
			UCOMIConnectionPointContainer pCPContainer = (UCOMIConnectionPointContainer)this;
			System.Guid outTemp; byte[] outBytes = new byte[16]; outBytes[0] = 0x79; outBytes[1] = 0x30; outBytes[2] = 0x6; outBytes[3] = 0x0; outBytes[4] = 0x0; outBytes[5] = 0x0; outBytes[6] = 0x0; outBytes[7] = 0x0; outBytes[8] = 0xc0; outBytes[9] = 0x0; outBytes[10] = 0x0; outBytes[11] = 0x0; outBytes[12] = 0x0; outBytes[13] = 0x0; outBytes[14] = 0x0; outBytes[15] = 0x46; outTemp = new System.Guid(outBytes);
			pCPContainer.FindConnectionPoint(ref outTemp, out pCP);
			m_InspectorsEventsCP = (UCOMIConnectionPoint)pCP;
			m_aInspectorsEventsHelpers = new ArrayList();
		}

		public override void add_NewInspector(InspectorsEvents_NewInspectorEventHandler NewInspectorEvent) {
			lock(this) {
				if (m_InspectorsEventsCP == null) {
					InitInspectorsEvents();
				}

				InspectorsEvents_SinkHelper pSinkHelper = new InspectorsEvents_SinkHelper();
				int nCookie = 0;
				m_InspectorsEventsCP.Advise(pSinkHelper, out nCookie);
				pSinkHelper.m_dwCookie = nCookie;
				pSinkHelper.m_NewInspectorDelegate = NewInspectorEvent;
				m_aInspectorsEventsHelpers.Add(pSinkHelper);
			}
		}

		public override void remove_NewInspector(InspectorsEvents_NewInspectorEventHandler NewInspectorEvent) {
			lock(this) {
				// Null list means no handler is attached; nothing to detach.
				if (m_aInspectorsEventsHelpers == null) return;
				int nCount = m_aInspectorsEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					InspectorsEvents_SinkHelper pSinkHelper = (InspectorsEvents_SinkHelper)m_aInspectorsEventsHelpers[i];
					if (((pSinkHelper.m_NewInspectorDelegate != null) && (pSinkHelper.m_NewInspectorDelegate.Equals(NewInspectorEvent)))) {
						m_aInspectorsEventsHelpers.RemoveAt(i);
						m_InspectorsEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						// One helper before removal means none remain, so the next add re-creates
						// the connection point and list.
						if (nCount == 1) {
							m_InspectorsEventsCP = null;
							m_aInspectorsEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		internal Inspectors() {}

		public virtual void Dispose() {
			Finalize();			GC.SuppressFinalize(this);		}
	}

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	[GuidAttribute("00063051-0000-0000-C000-000000000046")]
	public partial class Folders : __Folders, FoldersEvents_Event {
		UCOMIConnectionPoint m_FoldersEventsCP;

		ArrayList m_aFoldersEventsHelpers;

		/// <summary>
		/// All three folder events share this one connection point and helper list, so setup
		/// happens once, whichever event is added first.
		/// </summary>
		void InitFoldersEvents() {
			UCOMIConnectionPoint pCP = null;
			UCOMIConnectionPointContainer pCPContainer = (UCOMIConnectionPointContainer)this;
			System.Guid outTemp; byte[] outBytes = new byte[16]; outBytes[0] = 0x76; outBytes[1] = 0x30; outBytes[2] = 0x6; outBytes[3] = 0x0; outBytes[4] = 0x0; outBytes[5] = 0x0; outBytes[6] = 0x0; outBytes[7] = 0x0; outBytes[8] = 0xc0; outBytes[9] = 0x0; outBytes[10] = 0x0; outBytes[11] = 0x0; outBytes[12] = 0x0; outBytes[13] = 0x0; outBytes[14] = 0x0; outBytes[15] = 0x46; outTemp = new System.Guid(outBytes);
			pCPContainer.FindConnectionPoint(ref outTemp, out pCP);
			m_FoldersEventsCP = (UCOMIConnectionPoint)pCP;
			m_aFoldersEventsHelpers = new ArrayList();
		}

		/// <summary>
		/// Each add makes a new sink with only this event's delegate set; the sink's other
		/// delegates stay null, so the other callbacks on it do nothing.
		/// </summary>
		public override void add_FolderRemove(FoldersEvents_FolderRemoveEventHandler FolderRemoveEvent) {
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

		public override void remove_FolderRemove(FoldersEvents_FolderRemoveEventHandler FolderRemoveEvent) {
			lock(this) {
				// The list is shared by all three folder events, so it is null only when no folder
				// handler of any kind is attached.
				if (m_aFoldersEventsHelpers == null) return;
				int nCount = m_aFoldersEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					FoldersEvents_SinkHelper pSinkHelper = (FoldersEvents_SinkHelper)m_aFoldersEventsHelpers[i];
					// Only sinks whose delegate for this event is set can match; sinks made for
					// the other folder events are skipped.
					if (((pSinkHelper.m_FolderRemoveDelegate != null) && (pSinkHelper.m_FolderRemoveDelegate.Equals(FolderRemoveEvent)))) {
						m_aFoldersEventsHelpers.RemoveAt(i);
						m_FoldersEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						// The count covers handlers of all three folder events, so the connection
						// point is dropped only when the last one of any kind goes.
						if (nCount == 1) {
							m_FoldersEventsCP = null;
							m_aFoldersEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		public override void add_FolderChange(FoldersEvents_FolderChangeEventHandler FolderChangeEvent) {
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

		public override void remove_FolderChange(FoldersEvents_FolderChangeEventHandler FolderChangeEvent) {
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

		public override void add_FolderAdd(FoldersEvents_FolderAddEventHandler FolderAddEvent) {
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

		public override void remove_FolderAdd(FoldersEvents_FolderAddEventHandler FolderAddEvent) {
			lock(this) {
				if (m_aFoldersEventsHelpers == null) return;
				int nCount = m_aFoldersEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					FoldersEvents_SinkHelper pSinkHelper = (FoldersEvents_SinkHelper)m_aFoldersEventsHelpers[i];
					if (((pSinkHelper.m_FolderAddDelegate != null) && (pSinkHelper.m_FolderAddDelegate.Equals(FolderAddEvent)))) {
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

		internal Folders() {}

		public virtual void Dispose() {
			Finalize();			GC.SuppressFinalize(this);		}
	}

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public sealed class ExplorersEvents_SinkHelper : ExplorersEvents {
		public ExplorersEvents_NewExplorerEventHandler m_NewExplorerDelegate;
		public int m_dwCookie;
		public void NewExplorer (_Explorer Explorer) {
			// Each sink carries one delegate; when none is set the callback is dropped.
			if (m_NewExplorerDelegate != null) {
				m_NewExplorerDelegate(Explorer);
				return;
			}
		}

		internal ExplorersEvents_SinkHelper() {
			m_dwCookie = 0;
			m_NewExplorerDelegate = null;
		}
	}

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public sealed class FoldersEvents_SinkHelper : FoldersEvents {
		public FoldersEvents_FolderRemoveEventHandler m_FolderRemoveDelegate;
		public FoldersEvents_FolderChangeEventHandler m_FolderChangeDelegate;
		public FoldersEvents_FolderAddEventHandler m_FolderAddDelegate;
		public int m_dwCookie;
		/// <summary>
		/// Called for every folder event sink; only the one made by add_FolderRemove has this
		/// delegate.
		/// </summary>
		public void FolderRemove() {
			if (m_FolderRemoveDelegate != null) {
				m_FolderRemoveDelegate();
				return;
			}
		}

		public void FolderChange (MAPIFolder Folder) {
			if (m_FolderChangeDelegate != null) {
				m_FolderChangeDelegate(Folder);
				return;
			}
		}

		public void FolderAdd (MAPIFolder Folder) {
			if (m_FolderAddDelegate != null) {
				m_FolderAddDelegate(Folder);
				return;
			}
		}

		internal FoldersEvents_SinkHelper() {
			m_dwCookie = 0;
			m_FolderRemoveDelegate = null;
			m_FolderChangeDelegate = null;
			m_FolderAddDelegate = null;
		}
	}

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public sealed class InspectorsEvents_SinkHelper : InspectorsEvents {
		public InspectorsEvents_NewInspectorEventHandler m_NewInspectorDelegate;
		public int m_dwCookie;
		public void NewInspector (_Inspector Inspector) {
			if (m_NewInspectorDelegate != null) {
				m_NewInspectorDelegate(Inspector);
				return;
			}
		}

		internal InspectorsEvents_SinkHelper() {
			m_dwCookie = 0;
			m_NewInspectorDelegate = null;
		}
	}

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	[GuidAttribute("00063052-0000-0000-C000-000000000046")]
	public partial class Items : __Items, ItemsEvents_Event {
		UCOMIConnectionPoint m_ItemsEventsCP;

		ArrayList m_aItemsEventsHelpers;

		/// <summary>
		/// All three item events share this connection point and helper list.
		/// </summary>
		void InitItemsEvents() {
			UCOMIConnectionPoint pCP = null;
			UCOMIConnectionPointContainer pCPContainer = (UCOMIConnectionPointContainer)this;
			System.Guid outTemp; byte[] outBytes = new byte[16]; outBytes[0] = 0x77; outBytes[1] = 0x30; outBytes[2] = 0x6; outBytes[3] = 0x0; outBytes[4] = 0x0; outBytes[5] = 0x0; outBytes[6] = 0x0; outBytes[7] = 0x0; outBytes[8] = 0xc0; outBytes[9] = 0x0; outBytes[10] = 0x0; outBytes[11] = 0x0; outBytes[12] = 0x0; outBytes[13] = 0x0; outBytes[14] = 0x0; outBytes[15] = 0x46; outTemp = new System.Guid(outBytes);
			pCPContainer.FindConnectionPoint(ref outTemp, out pCP);
			m_ItemsEventsCP = (UCOMIConnectionPoint)pCP;
			m_aItemsEventsHelpers = new ArrayList();
		}

		/// <summary>
		/// Like the folder events: a fresh sink per handler, with only the item-remove delegate
		/// set.
		/// </summary>
		public override void add_ItemRemove(ItemsEvents_ItemRemoveEventHandler ItemRemoveEvent) {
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

		public override void remove_ItemRemove(ItemsEvents_ItemRemoveEventHandler ItemRemoveEvent) {
			lock(this) {
				// Null means no item handler of any kind is attached.
				if (m_aItemsEventsHelpers == null) return;
				int nCount = m_aItemsEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					ItemsEvents_SinkHelper pSinkHelper = (ItemsEvents_SinkHelper)m_aItemsEventsHelpers[i];
					if (((pSinkHelper.m_ItemRemoveDelegate != null) && (pSinkHelper.m_ItemRemoveDelegate.Equals(ItemRemoveEvent)))) {
						m_aItemsEventsHelpers.RemoveAt(i);
						m_ItemsEventsCP.Unadvise(pSinkHelper.m_dwCookie);
						// Count spans all three item events; the connection point is released only
						// when the last item handler is removed.
						if (nCount == 1) {
							m_ItemsEventsCP = null;
							m_aItemsEventsHelpers = null;
						}
						break;
					}
				}
			}
		}

		public override void add_ItemChange(ItemsEvents_ItemChangeEventHandler ItemChangeEvent) {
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

		public override void remove_ItemChange(ItemsEvents_ItemChangeEventHandler ItemChangeEvent) {
			lock(this) {
				if (m_aItemsEventsHelpers == null) return;
				int nCount = m_aItemsEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					ItemsEvents_SinkHelper pSinkHelper = (ItemsEvents_SinkHelper)m_aItemsEventsHelpers[i];
					// A match needs the change delegate set, so sinks added for add or remove are
					// never taken here.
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

		public override void add_ItemAdd(ItemsEvents_ItemAddEventHandler ItemAddEvent) {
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

		public override void remove_ItemAdd(ItemsEvents_ItemAddEventHandler ItemAddEvent) {
			lock(this) {
				if (m_aItemsEventsHelpers == null) return;
				int nCount = m_aItemsEventsHelpers.Count;
				for (int i=0; i < nCount; ++i) {
					ItemsEvents_SinkHelper pSinkHelper = (ItemsEvents_SinkHelper)m_aItemsEventsHelpers[i];
					if (((pSinkHelper.m_ItemAddDelegate != null) && (pSinkHelper.m_ItemAddDelegate.Equals(ItemAddEvent)))) {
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

		internal Items() {}

		public virtual void Dispose() {
			Finalize();			GC.SuppressFinalize(this);		}
	}

	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public sealed class ItemsEvents_SinkHelper : ItemsEvents {
		public ItemsEvents_ItemRemoveEventHandler m_ItemRemoveDelegate;
		public ItemsEvents_ItemChangeEventHandler m_ItemChangeDelegate;
		public ItemsEvents_ItemAddEventHandler m_ItemAddDelegate;
		public int m_dwCookie;
		public void ItemRemove() {
			if (m_ItemRemoveDelegate != null) {
				m_ItemRemoveDelegate();
				return;
			}
		}

		/// <summary>
		/// The item comes as a plain object; the handler has to cast it to the type it expects.
		/// </summary>
		public void ItemChange (object Item) {
			if (m_ItemChangeDelegate != null) {
				m_ItemChangeDelegate(Item);
				return;
			}
		}

		public void ItemAdd (object Item) {
			if (m_ItemAddDelegate != null) {
				m_ItemAddDelegate(Item);
				return;
			}
		}

		internal ItemsEvents_SinkHelper() {
			m_dwCookie = 0;
			m_ItemRemoveDelegate = null;
			m_ItemChangeDelegate = null;
			m_ItemAddDelegate = null;
		}
	}
}

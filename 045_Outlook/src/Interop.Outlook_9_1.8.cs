namespace Outlook
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM interface for a task update request item. Members are dispatched by DispId, so each
    /// DispId must match the type library entry; the method order also defines the vtable slot
    /// order, so members must not be reordered, inserted or removed.
    /// </summary>
    [ComImport, Guid("00063037-0000-0000-C000-000000000046"), TypeLibType((short) 0x1040)]
    public interface _TaskRequestUpdateItem
    {
        /// <summary>
        /// SaveMode chooses whether pending changes are saved, discarded or prompted for when the
        /// item's inspector closes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf023)]
        void Close([In] OlInspectorClose SaveMode);
        /// <summary>
        /// Returned as IDispatch rather than a typed interface, so callers must cast the result to
        /// the concrete item interface they expect.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf032)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Copy();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf04a)]
        void Delete();
        /// <summary>
        /// Modal is optional; when omitted, the interop layer passes a missing-value VARIANT and
        /// the client uses its default display mode.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf0a6)]
        void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);
        /// <summary>
        /// Returns the item as it exists in the destination folder as IDispatch; callers should use
        /// the returned object rather than the original reference after the move.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf034)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf033)]
        void PrintOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf048)]
        void Save();
        /// <summary>
        /// Type is an optional VARIANT; when it is left out, the client picks the save format.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf051)]
        void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);
        /// <summary>
        /// AddToTaskList is passed straight through as a COM boolean that controls whether the
        /// associated task is also added to the task list.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf014)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _TaskItem GetAssociatedTask([In] bool AddToTaskList);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa0b)]
        void ShowCategoriesDialog();
    }

    /// <summary>
    /// DefaultMember("Item") maps the C# indexer and the COM default property (DispId 0) onto Item,
    /// so views[x] calls Item.
    /// </summary>
    [ComImport, Guid("0006308D-0000-0000-C000-000000000046"), DefaultMember("Item"), TypeLibType((short) 0x1040)]
    public interface _Views : IEnumerable
    {
        /// <summary>
        /// Index is a VARIANT, so it accepts either a numeric position or a view name; the COM side
        /// resolves which one was meant.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        View Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// SaveOption is optional; if omitted, the client applies its default save scope for the
        /// new view.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        View Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] OlViewType ViewType, [In, Optional] OlViewSaveOption SaveOption);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x54)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// DispId -4 is the standard COM NewEnum member. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, which lets foreach work over the collection; TypeLibFunc
        /// 0x40 hides the member from type browsers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc((short) 0x40)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.2411.0")]
        IEnumerator GetEnumerator();
    }

    /// <summary>
    /// InterfaceType 2 makes this a dispatch-only (dispinterface) source interface, so events
    /// arrive via IDispatch.Invoke matched by DispId, not by vtable position.
    /// </summary>
    [TypeLibType((short) 0x1000), ComImport, InterfaceType((short) 2), Guid("000630A5-0000-0000-C000-000000000046")]
    public interface _ViewsEvents
    {
        /// <summary>
        /// PreserveSig stops the runtime from turning a returned HRESULT into an exception, so a
        /// failing handler does not surface an error back to the event source.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(400)]
        void ViewAdd([In, MarshalAs(UnmanagedType.Interface)] View View);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa47)]
        void ViewRemove([In, MarshalAs(UnmanagedType.Interface)] View View);
    }

    /// <summary>
    /// ComVisible(false) keeps the handler delegate out of the exported COM type information; it
    /// exists only for .NET event subscription.
    /// </summary>
    [ComVisible(false)]
    public delegate void _ViewsEvents_ViewAddEventHandler([In] View View);
    [ComVisible(false)]
    public delegate void _ViewsEvents_ViewRemoveEventHandler([In] View View);

    /// <summary>
    /// Coclass for the client application. ComSourceInterfaces lists the event interfaces as a
    /// null-separated string ending in a double null; the first entry is the default event source.
    /// ClassInterface 0 means no class interface is generated, so calls go through _Application.
    /// </summary>
    [ComImport, Guid("0006F03A-0000-0000-C000-000000000046"), ComVisible(false), TypeLibType((short) 11), ComSourceInterfaces("Outlook.ApplicationEvents_10\0Outlook.ApplicationEvents\0\0"), ClassInterface((short) 0)]
    public class __Application : _Application
    {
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
        /// Filter, SearchSubFolders and Tag are optional VARIANTs; Scope is required. The returned
        /// Search completes asynchronously, and callers can check IsSearchSynchronous for the same
        /// folders first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa65)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Search AdvancedSearch([In, MarshalAs(UnmanagedType.BStr)] string Scope, [In, MarshalAs(UnmanagedType.Struct), Optional] object Filter, [In, MarshalAs(UnmanagedType.Struct), Optional] object SearchSubFolders, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Tag);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa62)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object CopyFile([In, MarshalAs(UnmanagedType.BStr)] string FilePath, [In, MarshalAs(UnmanagedType.BStr)] string DestFolderPath);
        /// <summary>
        /// The result is IDispatch, and its concrete type depends on ItemType, so callers must cast
        /// to the matching item interface.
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
        /// Type selects the namespace by name and is passed through as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x110)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _NameSpace GetNamespace([In, MarshalAs(UnmanagedType.BStr)] string Type);
        [DispId(0xfa6c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsSearchSynchronous([In, MarshalAs(UnmanagedType.BStr)] string LookInFolders);
        /// <summary>
        /// Quit ends the client process; references held after this call point to a disconnected
        /// server.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x113)]
        public virtual extern void Quit();
        /// <summary>
        /// pvar is passed by reference, so the callee can replace the VARIANT in place. The member
        /// is hidden from type browsers (0x40).
        /// </summary>
        [DispId(0xfa48), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x40)]
        public virtual extern void GetNewNickNames([In, MarshalAs(UnmanagedType.Struct)] ref object pvar);
    }

    /// <summary>
    /// Appointment coclass raising item events through the ItemEvents_10 and ItemEvents sources;
    /// the first listed source is the default one.
    /// </summary>
    [ComImport, ComSourceInterfaces("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0"), ComVisible(false), Guid("00061030-0000-0000-C000-000000000046"), ClassInterface((short) 0)]
    public class __AppointmentItem : _AppointmentItem
    {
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
        /// fNoUI and fAdditionalTextDialog are optional VARIANTs. Leaving them out uses the
        /// client's defaults, which may show a dialog.
        /// </summary>
        [DispId(0xf502), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MeetingItem Respond([In] OlMeetingResponse Response, [Optional, In, MarshalAs(UnmanagedType.Struct)] object fNoUI, [In, MarshalAs(UnmanagedType.Struct), Optional] object fAdditionalTextDialog);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf075)]
        public virtual extern void Send();
        [DispId(0xfa0b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowCategoriesDialog();
    }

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
        [DispId(0xf8a1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem ForwardAsVcard();
        [DispId(0xfa0b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowCategoriesDialog();
    }

    /// <summary>
    /// Distribution list coclass. Member changes go through either the Recipients-collection
    /// methods or the single-Recipient methods, which have separate DispIds.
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
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf900)]
        public virtual extern void AddMembers([In, MarshalAs(UnmanagedType.Interface)] Recipients Recipients);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf901)]
        public virtual extern void RemoveMembers([MarshalAs(UnmanagedType.Interface), In] Recipients Recipients);
        /// <summary>
        /// Index is a plain int passed through unchanged; its valid range and base are decided by
        /// the COM side.
        /// </summary>
        [DispId(0xf905), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Recipient GetMember([In] int Index);
        [DispId(0xfa0b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowCategoriesDialog();
        [DispId(0xfa8c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddMember([In, MarshalAs(UnmanagedType.Interface)] Recipient Recipient);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa8d)]
        public virtual extern void RemoveMember([MarshalAs(UnmanagedType.Interface), In] Recipient Recipient);
    }
}

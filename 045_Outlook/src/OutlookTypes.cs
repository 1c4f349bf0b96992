/*
 * Declares the Outlook object model that the library calls, as COM interfaces.
 * _Application.Session leads to _NameSpace. Its CreateRecipient leads to Recipient.AddressEntry,
 * its GetDefaultFolder leads to MAPIFolder.Items, and new items reach callers through the
 * ItemsEvents source interface. The Application, NameSpace, Recipient, AddressEntry, Inbox, Items,
 * MailItem and DocumentItem classes implement these same interfaces, so a call through one of them
 * reaches the matching member of such an object by way of its COM wrapper. The empty interfaces,
 * event interfaces, delegates and enums give names to the signatures that use them, and having no
 * members, they offer nothing to call.
 */
namespace Office
{
    // Named by a using directive of Interop.Outlook_9_1.cs; no type of it is used.
}

namespace Outlook
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Interfaces, enums and delegates that the library and its callers name and that no other
    /// file here declares, with only the members called. The GUIDs 0E5A11C0-... and the DispIds
    /// 0x7001 and up are this project's own; an event interface whose IID the connection-point code
    /// asks for carries that IID.
    /// </summary>
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000001"), TypeLibType(0x1040)]
    public interface _Application
    {
        /// <summary>
        /// The Application class makes one NameSpace in a field and returns that same object on
        /// every read, so all reads on one application object share one session.
        /// </summary>
        [DispId(0xf00b)]
        _NameSpace Session { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf00b)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000002"), TypeLibType(0x1040)]
    public interface _NameSpace
    {
        /// <summary>
        /// NameSpace.Logon ignores all four arguments and does nothing, so the session is usable
        /// whether or not this is called; [Optional] lets a caller leave any of them out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2105)]
        void Logon([In, Optional, MarshalAs(UnmanagedType.Struct)] object Profile, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Password, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ShowDialog, [In, Optional, MarshalAs(UnmanagedType.Struct)] object NewSession);
        /// <summary>
        /// NameSpace.CreateRecipient only keeps the name. No lookup happens until AddressEntry is
        /// read, so an unknown name is accepted here and fails only there.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x210a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Recipient CreateRecipient([In, MarshalAs(UnmanagedType.BStr)] string RecipientName);
        /// <summary>
        /// NameSpace.GetDefaultFolder never reads FolderType: any value gives an inbox over the
        /// folder named by OUTLOOK_INBOX, and without that setting this call throws a COMException.
        /// Each call makes a new folder object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x210b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MAPIFolder GetDefaultFolder([In] OlDefaultFolders FolderType);
    }

    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000003"), TypeLibType(0x1040)]
    public interface MAPIFolder
    {
        /// <summary>
        /// Each read wraps a new items object through OutlookServer.Wrap. That object records the
        /// files already in the folder at that moment and starts its own quarter-second timer, so
        /// only files added after this read are reported. Two reads give two independent item sets,
        /// and each raises ItemAdd for the same new file to its own advised sinks.
        /// </summary>
        [DispId(0x7001)]
        Items Items { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7001)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000004"), TypeLibType(0x1040)]
    public interface Recipient
    {
        /// <summary>
        /// Each read reopens the address book (OUTLOOK_ADDRESS_BOOK, or AddressBook.txt beside the
        /// implementing assembly) and takes the first line whose first tab field equals the name,
        /// ignoring case. With no such line it throws a COMException that quotes the name. Since
        /// the file is read again on every access, edits to it show between reads.
        /// </summary>
        [DispId(0x7002)]
        AddressEntry AddressEntry { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7002)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000005"), TypeLibType(0x1040)]
    public interface AddressEntry
    {
        /// <summary>
        /// The second tab field of the matched address-book line, as written.
        /// </summary>
        [DispId(0x7003)]
        string Type { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7003)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// The third tab field of the matched address-book line.
        /// </summary>
        [DispId(0x7004)]
        string Address { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7004)] [return: MarshalAs(UnmanagedType.BStr)] get; }
    }

    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000006"), TypeLibType(0x1040)]
    public interface _MailItem
    {
        /// <summary>
        /// Comes from the mail file's From header: the text before the first '&lt;', trimmed and
        /// stripped of surrounding double quotes, or else the whole trimmed value. For "Help Desk"
        /// &lt;x&gt; it is Help Desk. Only lines up to the first empty line are read, header names
        /// match in any case, a later From line overrides an earlier one, and without any the value
        /// is empty.
        /// </summary>
        [DispId(0x7005)]
        string SenderName { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7005)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// The trimmed text after the first colon of the Subject header, since the line is split
        /// into at most two parts: "Subject: Re: a: b" gives "Re: a: b". It is empty when the
        /// headers hold no Subject line.
        /// </summary>
        [DispId(0x7006)]
        string Subject { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7006)] [return: MarshalAs(UnmanagedType.BStr)] get; }
    }

    /// <summary>
    /// No members: the inbox's items object implements this and offers ItemAdd through its
    /// connection-point interfaces instead.
    /// </summary>
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000007"), TypeLibType(0x1040)]
    public interface _Items { }
    /// <summary>
    /// These interfaces declare no members. Their GUIDs run one by one from ...0001 to ...0028 in
    /// hex, so an interface added here needs a value not yet taken.
    /// </summary>
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000008"), TypeLibType(0x1040)]
    public interface _Explorer { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000009"), TypeLibType(0x1040)]
    public interface _Explorers { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000000A"), TypeLibType(0x1040)]
    public interface _Inspector { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000000B"), TypeLibType(0x1040)]
    public interface _Inspectors { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000000C"), TypeLibType(0x1040)]
    public interface _Folders { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000000D"), TypeLibType(0x1040)]
    public interface Search { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000000E"), TypeLibType(0x1040)]
    public interface PropertyPages { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000000F"), TypeLibType(0x1040)]
    public interface View { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000010"), TypeLibType(0x1040)]
    public interface Recipients { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000011"), TypeLibType(0x1040)]
    public interface RecurrencePattern { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000012"), TypeLibType(0x1040)]
    public interface ItemProperties { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000013"), TypeLibType(0x1040)]
    public interface AddressList { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000014"), TypeLibType(0x1040)]
    public interface OutlookBarGroup { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000015"), TypeLibType(0x1040)]
    public interface OutlookBarShortcut { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000016"), TypeLibType(0x1040)]
    public interface _OutlookBarGroups { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000017"), TypeLibType(0x1040)]
    public interface _OutlookBarShortcuts { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000018"), TypeLibType(0x1040)]
    public interface _Reminder { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000019"), TypeLibType(0x1040)]
    public interface _Reminders { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000001A"), TypeLibType(0x1040)]
    public interface _Results { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000001B"), TypeLibType(0x1040)]
    public interface _SyncObject { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000001C"), TypeLibType(0x1040)]
    public interface _AppointmentItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000001D"), TypeLibType(0x1040)]
    public interface _ContactItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000001E"), TypeLibType(0x1040)]
    public interface _DistListItem { }
    /// <summary>
    /// For every file that is not *.eml, the inbox raises ItemAdd with a new object implementing
    /// this interface; it carries no data, not even the file name.
    /// </summary>
    [ComImport, Guid("0E5A11C0-0000-4000-8000-00000000001F"), TypeLibType(0x1040)]
    public interface _DocumentItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000020"), TypeLibType(0x1040)]
    public interface _JournalItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000021"), TypeLibType(0x1040)]
    public interface _MeetingItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000022"), TypeLibType(0x1040)]
    public interface _PostItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000023"), TypeLibType(0x1040)]
    public interface _RemoteItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000024"), TypeLibType(0x1040)]
    public interface _ReportItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000025"), TypeLibType(0x1040)]
    public interface _TaskItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000026"), TypeLibType(0x1040)]
    public interface _TaskRequestItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000027"), TypeLibType(0x1040)]
    public interface _TaskRequestAcceptItem { }
    [ComImport, Guid("0E5A11C0-0000-4000-8000-000000000028"), TypeLibType(0x1040)]
    public interface _TaskRequestDeclineItem { }

    /// <summary>
    /// Coclass base of OutlookBarPane, under that class's GUID as the other bases are.
    /// </summary>
    [ComImport, Guid("00063055-0000-0000-C000-000000000046"), ClassInterface((short) 0)]
    public class __OutlookBarPane { }

    /// <summary>
    /// Source interfaces: each carries the IID that its connection-point code looks up.
    /// </summary>
    [ComImport, Guid("00063077-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface ItemsEvents
    {
        /// <summary>
        /// The inbox's Items calls this on each advised sink once per new file; within one look,
        /// files go oldest write time first, then by name. A sink advised while a
        /// SynchronizationContext was current gets the call posted there, otherwise it runs on the
        /// timer's thread. Item is a wrapped mail item for *.eml and a DocumentItem otherwise, and
        /// Items.FindConnectionPoint answers only this interface's GUID.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x7007)]
        void ItemAdd([In, MarshalAs(UnmanagedType.IDispatch)] object Item);
    }
    /// <summary>
    /// Declared without methods; the inbox's items object answers only ItemsEvents, so asking it
    /// for any of these IIDs throws a COMException with 0x80040200.
    /// </summary>
    [ComImport, Guid("00063076-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface FoldersEvents { }
    [ComImport, Guid("00063078-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface ExplorersEvents { }
    [ComImport, Guid("0006300F-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface ExplorerEvents_10 { }
    [ComImport, Guid("0006307D-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface InspectorEvents { }
    [ComImport, Guid("0006308C-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface NameSpaceEvents { }
    [ComImport, Guid("0006307B-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface OutlookBarGroupsEvents { }
    [ComImport, Guid("0006307A-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface OutlookBarPaneEvents { }
    [ComImport, Guid("0006307C-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface OutlookBarShortcutsEvents { }
    [ComImport, Guid("000630B2-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface ReminderCollectionEvents { }
    [ComImport, Guid("0006300D-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface ResultsEvents { }
    [ComImport, Guid("00063085-0000-0000-C000-000000000046"), InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface SyncObjectEvents { }

    /// <summary>
    /// .NET event interfaces of the classes that raise the source interfaces' events.
    /// </summary>
    [ComVisible(false)]
    public interface ItemsEvents_Event
    {
        /// <summary>
        /// The .NET side of ItemsEvents.ItemAdd: handlers take the same single object that the
        /// source method passes.
        /// </summary>
        event ItemsEvents_ItemAddEventHandler ItemAdd;
    }
    /// <summary>
    /// Declared without events, so no handler can be attached through these.
    /// </summary>
    [ComVisible(false)] public interface ApplicationEvents_Event { }
    [ComVisible(false)] public interface ApplicationEvents_10_Event { }
    [ComVisible(false)] public interface ExplorerEvents_Event { }
    [ComVisible(false)] public interface ExplorerEvents_10_Event { }
    [ComVisible(false)] public interface ExplorersEvents_Event { }
    [ComVisible(false)] public interface FoldersEvents_Event { }
    [ComVisible(false)] public interface InspectorEvents_Event { }
    [ComVisible(false)] public interface InspectorEvents_10_Event { }
    [ComVisible(false)] public interface InspectorsEvents_Event { }
    [ComVisible(false)] public interface ItemEvents_Event { }
    [ComVisible(false)] public interface ItemEvents_10_Event { }
    [ComVisible(false)] public interface NameSpaceEvents_Event { }
    [ComVisible(false)] public interface OutlookBarGroupsEvents_Event { }
    [ComVisible(false)] public interface OutlookBarPaneEvents_Event { }
    [ComVisible(false)] public interface OutlookBarShortcutsEvents_Event { }
    [ComVisible(false)] public interface ReminderCollectionEvents_Event { }
    [ComVisible(false)] public interface ResultsEvents_Event { }
    [ComVisible(false)] public interface SyncObjectEvents_Event { }
    [ComVisible(false)] public interface _ViewsEvents_Event { }

    /// <summary>
    /// Delegates named for events that no interface in this file declares; each ref parameter
    /// passes back to the raiser whatever a handler assigns to it.
    /// </summary>
    [ComVisible(false)] public delegate int ExplorerEvents_10_ActivateEventHandler();
    [ComVisible(false)] public delegate int ExplorerEvents_10_BeforeFolderSwitchEventHandler(object NewFolder, ref bool Cancel);
    [ComVisible(false)] public delegate void ExplorerEvents_10_BeforeItemCopyEventHandler(ref bool Cancel);
    [ComVisible(false)] public delegate void ExplorerEvents_10_BeforeItemCutEventHandler(ref bool Cancel);
    [ComVisible(false)] public delegate void ExplorerEvents_10_BeforeItemPasteEventHandler(ref object ClipboardContent, MAPIFolder Target, ref bool Cancel);
    [ComVisible(false)] public delegate int ExplorerEvents_10_BeforeMaximizeEventHandler(ref bool Cancel);
    [ComVisible(false)] public delegate int ExplorerEvents_10_BeforeMinimizeEventHandler(ref bool Cancel);
    [ComVisible(false)] public delegate int ExplorerEvents_10_BeforeMoveEventHandler(ref bool Cancel);
    [ComVisible(false)] public delegate int ExplorerEvents_10_BeforeSizeEventHandler(ref bool Cancel);
    [ComVisible(false)] public delegate int ExplorerEvents_10_BeforeViewSwitchEventHandler(object ViewInfo, ref bool Cancel);
    [ComVisible(false)] public delegate int ExplorerEvents_10_CloseEventHandler();
    [ComVisible(false)] public delegate int ExplorerEvents_10_DeactivateEventHandler();
    [ComVisible(false)] public delegate int ExplorerEvents_10_FolderSwitchEventHandler();
    [ComVisible(false)] public delegate int ExplorerEvents_10_SelectionChangeEventHandler();
    [ComVisible(false)] public delegate int ExplorerEvents_10_ViewSwitchEventHandler();
    [ComVisible(false)] public delegate void ExplorerEvents_ActivateEventHandler();
    [ComVisible(false)] public delegate void ExplorerEvents_BeforeFolderSwitchEventHandler(object NewFolder, ref bool Cancel);
    [ComVisible(false)] public delegate void ExplorerEvents_BeforeViewSwitchEventHandler(object ViewInfo, ref bool Cancel);
    [ComVisible(false)] public delegate void ExplorerEvents_CloseEventHandler();
    [ComVisible(false)] public delegate void ExplorerEvents_DeactivateEventHandler();
    [ComVisible(false)] public delegate void ExplorerEvents_FolderSwitchEventHandler();
    [ComVisible(false)] public delegate void ExplorerEvents_SelectionChangeEventHandler();
    [ComVisible(false)] public delegate void ExplorerEvents_ViewSwitchEventHandler();
    [ComVisible(false)] public delegate void ExplorersEvents_NewExplorerEventHandler(_Explorer Explorer);
    [ComVisible(false)] public delegate void FoldersEvents_FolderAddEventHandler(MAPIFolder Folder);
    [ComVisible(false)] public delegate void FoldersEvents_FolderChangeEventHandler(MAPIFolder Folder);
    [ComVisible(false)] public delegate void FoldersEvents_FolderRemoveEventHandler();
    /// <summary>
    /// Matches ItemsEvents.ItemAdd. Item is the object made for the new file, so a handler tells a
    /// mail from another file by the object's type.
    /// </summary>
    [ComVisible(false)] public delegate void ItemsEvents_ItemAddEventHandler(object Item);
    [ComVisible(false)] public delegate void ItemsEvents_ItemChangeEventHandler(object Item);
    [ComVisible(false)] public delegate void ItemsEvents_ItemRemoveEventHandler();
    [ComVisible(false)] public delegate void NameSpaceEvents_OptionsPagesAddEventHandler(PropertyPages PageArray, MAPIFolder Folder);
    [ComVisible(false)] public delegate void OutlookBarGroupsEvents_BeforeGroupAddEventHandler(ref bool Cancel);
    [ComVisible(false)] public delegate void OutlookBarGroupsEvents_BeforeGroupRemoveEventHandler(OutlookBarGroup Item, ref bool Cancel);
    [ComVisible(false)] public delegate void OutlookBarGroupsEvents_GroupAddEventHandler(OutlookBarGroup Item);
    [ComVisible(false)] public delegate void OutlookBarPaneEvents_BeforeGroupSwitchEventHandler(OutlookBarGroup Group, ref bool Cancel);
    [ComVisible(false)] public delegate void OutlookBarPaneEvents_BeforeNavigateEventHandler(OutlookBarShortcut Shortcut, ref bool Cancel);
    [ComVisible(false)] public delegate void OutlookBarShortcutsEvents_BeforeShortcutAddEventHandler(ref bool Cancel);
    [ComVisible(false)] public delegate void OutlookBarShortcutsEvents_BeforeShortcutRemoveEventHandler(OutlookBarShortcut Item, ref bool Cancel);
    [ComVisible(false)] public delegate void OutlookBarShortcutsEvents_ShortcutAddEventHandler(OutlookBarShortcut Item);
    [ComVisible(false)] public delegate void ReminderCollectionEvents_BeforeReminderShowEventHandler(ref bool Cancel);
    [ComVisible(false)] public delegate void ReminderCollectionEvents_ReminderAddEventHandler(_Reminder ReminderObject);
    [ComVisible(false)] public delegate void ReminderCollectionEvents_ReminderChangeEventHandler(_Reminder ReminderObject);
    [ComVisible(false)] public delegate void ReminderCollectionEvents_ReminderFireEventHandler(_Reminder ReminderObject);
    [ComVisible(false)] public delegate void ReminderCollectionEvents_ReminderRemoveEventHandler();
    [ComVisible(false)] public delegate void ReminderCollectionEvents_SnoozeEventHandler(_Reminder ReminderObject);
    [ComVisible(false)] public delegate void ResultsEvents_ItemAddEventHandler(object Item);
    [ComVisible(false)] public delegate void ResultsEvents_ItemChangeEventHandler(object Item);
    [ComVisible(false)] public delegate void ResultsEvents_ItemRemoveEventHandler();
    [ComVisible(false)] public delegate void SyncObjectEvents_OnErrorEventHandler(int Code, string Description);
    /// <summary>
    /// OlSyncState has no members here, so State can only carry values cast from numbers.
    /// </summary>
    [ComVisible(false)] public delegate void SyncObjectEvents_ProgressEventHandler(OlSyncState State, string Description, int Value, int Max);
    [ComVisible(false)] public delegate void SyncObjectEvents_SyncEndEventHandler();
    [ComVisible(false)] public delegate void SyncObjectEvents_SyncStartEventHandler();

    public enum OlDefaultFolders
    {
        /// <summary>
        /// The only folder named here; NameSpace.GetDefaultFolder never reads its argument, so this
        /// value decides nothing there.
        /// </summary>
        olFolderInbox = 6
    }
    /// <summary>
    /// Enums without members serve only in signatures; a variable of one holds 0 unless a number is
    /// cast to it.
    /// </summary>
    public enum OlAttachmentType { }
    public enum OlFolderDisplayMode { }
    public enum OlInspectorClose { }
    public enum OlItemType { }
    public enum OlMeetingResponse { }
    public enum OlObjectClass { }
    public enum OlPane { }
    public enum OlSyncState { }
    public enum OlTaskResponse { }
    public enum OlViewSaveOption { }
    public enum OlViewType { }
}

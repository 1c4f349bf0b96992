namespace Outlook
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// COM import of a collection interface; members dispatch by DispId, so each DispId must match
    /// the type library or calls land on the wrong member.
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
        [DispId(80)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(80)] get; }
        /// <summary>
        /// Index is passed as a VARIANT, so it may be a number or a name; what happens on an
        /// out-of-range or unknown index is decided by the COM server.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x51)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Outlook.AddressList Item([MarshalAs(UnmanagedType.Struct), In] object Index);
    }

    /// <summary>
    /// InterfaceType 2 makes this a dispatch-only source interface, so events arrive through
    /// IDispatch.Invoke by DispId; method order here does not matter but the DispIds do.
    /// </summary>
    [Guid("0006304E-0000-0000-C000-000000000046"), TypeLibType(0x1000), InterfaceType((short) 2), ComImport]
    public interface ApplicationEvents
    {
        /// <summary>
        /// Cancel is passed by reference; setting it to true in a handler is how the sink reports
        /// back to the caller before the item goes out.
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
    /// A second event interface with the same DispIds 0xf002 to 0xf007 as ApplicationEvents, plus
    /// three more; a sink must pick one interface GUID, since both share dispatch numbers.
    /// </summary>
    [Guid("0006300E-0000-0000-C000-000000000046"), TypeLibType(0x1000), InterfaceType((short) 2), ComImport]
    public interface ApplicationEvents_10
    {
        /// <summary>
        /// Unlike ApplicationEvents, these return an int marshalled as an error code; with
        /// PreserveSig the value goes back to the caller as an HRESULT rather than being thrown as
        /// an exception.
        /// </summary>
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
        /// The three later events return void, so this interface mixes HRESULT-returning and void
        /// members; handler delegates must follow each member's own signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa6a), PreserveSig]
        void AdvancedSearchComplete([In, MarshalAs(UnmanagedType.Interface)] Outlook.Search SearchObject);
        [DispId(0xfa6b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void AdvancedSearchStopped([In, MarshalAs(UnmanagedType.Interface)] Outlook.Search SearchObject);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xfa90), PreserveSig]
        void MAPILogonComplete();
    }

    /// <summary>
    /// The delegates below mirror the event methods one for one and are hidden from COM; their
    /// return types and ref parameters must stay in step with the interface members above.
    /// </summary>
    [ComVisible(false)]
    public delegate void ApplicationEvents_10_AdvancedSearchCompleteEventHandler([In] Outlook.Search SearchObject);

    [ComVisible(false)]
    public delegate void ApplicationEvents_10_AdvancedSearchStoppedEventHandler([In] Outlook.Search SearchObject);

    /// <summary>
    /// Returns int to match ItemSend on ApplicationEvents_10, whose result is passed back as an
    /// HRESULT.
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
    /// The void delegates here belong to ApplicationEvents, whose members return nothing; they must
    /// not be swapped with the int-returning _10 delegates.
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
    /// A single attachment; Parent uses DispId 0x71 here where the collections use 0xf001, so the
    /// DispIds cannot be copied between interfaces.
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
        /// DisplayName has a setter and FileName and PathName do not; only DisplayName can be
        /// written through this interface.
        /// </summary>
        [DispId(0x3001)]
        string DisplayName { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3001)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3001)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x3704)]
        string FileName { [DispId(0x3704), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x5b)]
        int Index { [DispId(0x5b), MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// TypeLibFunc 0x40 marks the getter as hidden in the type library; it returns a raw
        /// IUnknown rather than an IDispatch.
        /// </summary>
        [DispId(0xf100)]
        object MAPIOBJECT { [DispId(0xf100), TypeLibFunc((short) 0x40), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IUnknown)] get; }
        [DispId(0x3708)]
        string PathName { [DispId(0x3708), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Position has both getter and setter, while Index is read-only.
        /// </summary>
        [DispId(0x72)]
        int Position { [DispId(0x72), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(0x72), MethodImpl(MethodImplOptions.InternalCall)] [param: In] set; }
        [DispId(0x3705)]
        Outlook.OlAttachmentType Type { [DispId(0x3705), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x69), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete();
        /// <summary>
        /// Path is marshalled as a BSTR; whether the target is overwritten or must exist is up to
        /// the COM server.
        /// </summary>
        [DispId(0x68), MethodImpl(MethodImplOptions.InternalCall)]
        void SaveAsFile([MarshalAs(UnmanagedType.BStr), In] string Path);
    }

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
        /// Type, Position and DisplayName are Optional VARIANTs; passing Type.Missing leaves them
        /// out so the server applies its own defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x65)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Outlook.Attachment Add([MarshalAs(UnmanagedType.Struct), In] object Source, [MarshalAs(UnmanagedType.Struct), In, Optional] object Type, [MarshalAs(UnmanagedType.Struct), Optional, In] object Position, [Optional, In, MarshalAs(UnmanagedType.Struct)] object DisplayName);
        /// <summary>
        /// Remove takes a plain int, while Item takes a VARIANT; it cannot be called with a name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x54)]
        void Remove([In] int Index);
    }

    /// <summary>
    /// Describes one exception to a recurring appointment. The name matches System.Exception, so
    /// code that uses both namespaces must qualify it.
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
        /// <summary>
        /// Read-only, like every property here; this interface exposes no setters or methods.
        /// </summary>
        [DispId(0x2002)]
        bool Deleted { [DispId(0x2002), MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// DateTime is marshalled from the COM DATE type, which carries no time zone.
        /// </summary>
        [DispId(0x2000)]
        DateTime OriginalDate { [DispId(0x2000), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0xfa09)]
        Outlook.ItemProperties ItemProperties { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0xfa09), MethodImpl(MethodImplOptions.InternalCall)] get; }
    }

    /// <summary>
    /// Collection of Outlook.Exception entries; Item takes a VARIANT index, as AddressLists and
    /// Attachments do.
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
    /// Dispatch-only source interface for window events; DispIds 0xf001 onwards here reuse numbers
    /// that other interfaces give to other members, so they only have meaning inside this
    /// interface.
    /// </summary>
    [Guid("0006304F-0000-0000-C000-000000000046"), ComImport, InterfaceType((short) 2), TypeLibType(0x1000)]
    public interface ExplorerEvents
    {
        [DispId(0xf001), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Activate();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0xf002)]
        void FolderSwitch();
        /// <summary>
        /// Setting Cancel to true stops the switch; NewFolder is passed as IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0xf003)]
        void BeforeFolderSwitch([MarshalAs(UnmanagedType.IDispatch), In] object NewFolder, [In] ref bool Cancel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0xf004)]
        void ViewSwitch();
        /// <summary>
        /// NewView is a VARIANT rather than IDispatch, unlike NewFolder in BeforeFolderSwitch.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf005)]
        void BeforeViewSwitch([MarshalAs(UnmanagedType.Struct), In] object NewView, [In] ref bool Cancel);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0xf006)]
        void Deactivate();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf007)]
        void SelectionChange();
        /// <summary>
        /// Named Close, so a class that implements this interface and also has its own Close needs
        /// an explicit interface implementation.
        /// </summary>
        [PreserveSig, DispId(0xf008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Close();
    }
}

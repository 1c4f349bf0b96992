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
    public class __Items : _Items {
        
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

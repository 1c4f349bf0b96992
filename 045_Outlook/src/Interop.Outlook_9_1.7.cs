#pragma warning disable 108

using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Office;

  namespace Outlook
  {
    /// <summary>
    /// Source interface for item events. Its GUID has to equal the IID the event source advertises;
    /// a sink connected under any other IID receives no calls. Because the interface is
    /// dispatch-only, each call is routed by its DispId rather than by its position, so members may
    /// be reordered but every DispId must match the source's.
    /// </summary>
    [ComImport]
    [GuidAttribute("0006303A-0000-0000-C000-000000000046")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface ItemEvents
    {
      /// <summary>
      /// Each method in this interface returns void, so a handler here cannot hand back an error
      /// code; use ItemEvents_10 for that.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f003)]
      void Open(
        [In]ref bool Cancel);
 
      /// <summary>
      /// Action and Response arrive as IDispatch pointers wrapped as plain objects, so a handler
      /// has to cast them or use late binding to reach their members.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f006)]
      void CustomAction([MarshalAs(UnmanagedType.IDispatch)][In]object Action, [MarshalAs(UnmanagedType.IDispatch)][In]object Response, [In]ref bool Cancel);
 
      /// <summary>
      /// Name arrives as a BSTR and is converted to a managed string before the handler runs.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000f008)]
      void CustomPropertyChange([MarshalAs(UnmanagedType.BStr)][In]string Name);
 
      /// <summary>
      /// The parameter named Forward shares the method's name; it holds the new item as an
      /// IDispatch object.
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
 
      /// <summary>
      /// Attachment is marshaled as a typed interface pointer, not IDispatch, so the handler gets
      /// it as Attachment with no cast.
      /// </summary>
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
    /// Its only DispId, 0xf001, also appears in ItemEvents and InspectorEvents_10; each interface
    /// has its own DispId space, so the values do not collide.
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
    /// Item event interface whose handlers return an error code. It reuses the DispIds of
    /// ItemEvents without clashing, because DispIds are scoped to one interface; a sink handles one
    /// set or the other, according to the GUID it connects with.
    /// </summary>
    [ComImport]
    [GuidAttribute("0006302B-0000-0000-C000-000000000046")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface ItemEvents_10
    {
      /// <summary>
      /// With PreserveSig and an Error return, the int goes back to the caller as the error code
      /// instead of being thrown or translated; zero means success.
      /// </summary>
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
      /// This member returns void while the rest of this interface returns int, and its delegate
      /// further down matches it; keep the two alike if either one changes.
      /// </summary>
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
      [DispIdAttribute(0x0000FA75)]
      void BeforeDelete([MarshalAs(UnmanagedType.IDispatch)][In]object Item, [In]ref bool Cancel);
    }

    /// <summary>
    /// Window events for an editing window. Close here carries no Cancel flag, unlike Close in the
    /// item interfaces, so a handler cannot refuse the close through this interface.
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
      /// BeforeMaximize, BeforeMinimize, BeforeMove and BeforeSize share one shape: a single Cancel
      /// flag by reference and an error code result.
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
    /// These delegates are hidden from COM and only give .NET event handlers the shape of each
    /// interface method. Each must keep the parameter list, by-reference flags and return type of
    /// its method, or a sink method can no longer be bound to it.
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
    /// The new window is passed as the _Inspector interface, the same type NewInspector declares.
    /// </summary>
    [ComVisible(false)]
    public delegate void InspectorsEvents_NewInspectorEventHandler([In]_Inspector Inspector);

    [ComVisible(false)]
    public delegate void InspectorEvents_ActivateEventHandler();

    [ComVisible(false)]
    public delegate void InspectorEvents_CloseEventHandler();

    [ComVisible(false)]
    public delegate void InspectorEvents_DeactivateEventHandler();

    /// <summary>
    /// Handler types for ItemEvents_10 and InspectorEvents_10. They return int because the matching
    /// interface methods pass that value back as the error code.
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
    /// Returns void to match BeforeDelete in ItemEvents_10, the one member there without an int
    /// result.
    /// </summary>
    [ComVisible(false)]
    public delegate void ItemEvents_10_BeforeDeleteEventHandler([In]object Item, [In]ref bool Cancel);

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

    [ComVisible(false)]
    public delegate int InspectorEvents_10_BeforeSizeEventHandler(
      [In]ref bool Cancel);
  }
#pragma warning restore 108

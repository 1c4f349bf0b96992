/*
 * Binds a COM class to managed code: the CLR dispatches each extern method to the COM object
 * through _NameSpace, with no managed logic in between. The lookup methods take identifier strings
 * marshaled as BSTR and return MAPIFolder or Recipient interface pointers. GetItemFromID is the
 * exception, and its result comes back as an untyped IDispatch object. Several parameters are
 * optional VARIANTs, and omitting one sends a missing-argument marker instead of a default value.
 * NameSpaceEvents is declared as the event source interface.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    [Guid("0006308B-0000-0000-C000-000000000046")]
    [ComSourceInterfaces("Outlook.NameSpaceEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    [ComVisible(false)]
    public class __NameSpace : object, _NameSpace
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x210a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Recipient CreateRecipient([In, MarshalAs(UnmanagedType.BStr)] string RecipientName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x210b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MAPIFolder GetDefaultFolder([In] OlDefaultFolders FolderType);
        /// <summary>
        /// EntryIDStore is an optional VARIANT, so callers may pass only the folder identifier.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2108)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MAPIFolder GetFolderFromID([In, MarshalAs(UnmanagedType.BStr)] string EntryIDFolder, [In, Optional, MarshalAs(UnmanagedType.Struct)] object EntryIDStore);
        /// <summary>
        /// The result is typed object via IDispatch because the signature does not fix the item's
        /// interface, so cast it to the interface you expect.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x2109)]
        public virtual extern object GetItemFromID([In, MarshalAs(UnmanagedType.BStr)] string EntryIDItem, [In, Optional, MarshalAs(UnmanagedType.Struct)] object EntryIDStore);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2107)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Recipient GetRecipientFromID([In, MarshalAs(UnmanagedType.BStr)] string EntryID);
        /// <summary>
        /// Recipient is marshaled as an interface pointer, and CreateRecipient and
        /// GetRecipientFromID both return values of that type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x210c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MAPIFolder GetSharedDefaultFolder([In, MarshalAs(UnmanagedType.Interface)] Recipient Recipient, [In] OlDefaultFolders FolderType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2106)]
        public virtual extern void Logoff();
        /// <summary>
        /// All four arguments are optional VARIANTs, so any subset can be left out, and a bare
        /// Logon() sends four missing values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2105)]
        public virtual extern void Logon([In, Optional, MarshalAs(UnmanagedType.Struct)] object Profile, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Password, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ShowDialog, [In, Optional, MarshalAs(UnmanagedType.Struct)] object NewSession);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x210e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MAPIFolder PickFolder();
        /// <summary>
        /// TypeLibFunc 0x40 is the FHidden flag, which hides the method from type-library browsers
        /// without changing how it is called.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2117)]
        [TypeLibFunc((short)0x40)]
        public virtual extern void RefreshRemoteHeaders();
        /// <summary>
        /// AddStore takes a VARIANT while RemoveStore takes a MAPIFolder interface, so the two do
        /// not accept the same kind of argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2119)]
        public virtual extern void AddStore([In, MarshalAs(UnmanagedType.Struct)] object Store);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x211a)]
        public virtual extern void RemoveStore([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder Folder);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xfa0d)]
        public virtual extern void Dial([In, Optional, MarshalAs(UnmanagedType.Struct)] object ContactItem);
    }
}

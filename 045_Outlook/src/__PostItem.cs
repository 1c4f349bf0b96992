/*
 * Declares a COM-imported item class whose extern methods the CLR forwards through _PostItem to
 * the COM object. It shares the common item methods and their dispatch IDs with the meeting and
 * remote item wrappers, and adds members such as Post and ClearConversationIndex. Results that are
 * items come back either as late-bound IDispatch objects (Copy, Move) or as _MailItem interfaces
 * (Forward, Reply). It declares the same two event source interfaces as the meeting item wrapper.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    [ComVisible(false)]
    [Guid("0006103A-0000-0000-C000-000000000046")]
    [ComSourceInterfaces("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class __PostItem : object, _PostItem
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf023)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf032)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf04a)]
        public virtual extern void Delete();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf0a6)]
        public virtual extern void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);
        /// <summary>
        /// Move's result comes back as an untyped IDispatch object, and DestFldr must be passed as
        /// a MAPIFolder interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf034)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf033)]
        public virtual extern void PrintOut();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf048)]
        public virtual extern void Save();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf051)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf822)]
        public virtual extern void ClearConversationIndex();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0xf813)]
        public virtual extern _MailItem Forward();
        /// <summary>
        /// Post has the same dispatch ID as Send on the meeting item wrapper, and each ID selects a
        /// member only within its own interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf075)]
        public virtual extern void Post();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem Reply();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xfa0b)]
        public virtual extern void ShowCategoriesDialog();
        /// <summary>
        /// SetACLs carries the hidden flag (TypeLibFunc 0x40) and, unlike the other void methods
        /// here, returns a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)0x40)]
        [DispId(0xfaa3)]
        public virtual extern bool SetACLs();
    }
}

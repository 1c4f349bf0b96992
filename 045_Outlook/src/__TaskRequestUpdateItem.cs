/*
 * Declares a COM-imported class for _TaskRequestUpdateItem. It is one of four task request classes
 * with the same member set and DispIds. Each method is extern, so calls go straight to the COM
 * object with no managed body or state. GetAssociatedTask returns a typed _TaskItem, while Copy
 * and Move return IDispatch objects the caller casts. String arguments go as BSTR and optional
 * loose arguments as VARIANT.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    /// <summary>
    /// The GUID selects the COM class. ClassInterfaceType.None means only _TaskRequestUpdateItem is
    /// exposed, and the event string uses null separators with a double-null end.
    /// </summary>
    [ComImport]
    [Guid("00061051-0000-0000-C000-000000000046")]
    [ComSourceInterfaces("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComVisible(false)]
    public class __TaskRequestUpdateItem : _TaskRequestUpdateItem
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61475)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61490)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61514)]
        public virtual extern void Delete();

        /// <summary>
        /// Modal is an optional VARIANT, so a caller may omit it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61606)]
        public virtual extern void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61492)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Move([In, MarshalAs(UnmanagedType.Interface)] MAPIFolder DestFldr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61491)]
        public virtual extern void PrintOut();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61512)]
        public virtual extern void Save();

        /// <summary>
        /// Path crosses as a BSTR, and Type may be left out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);

        /// <summary>
        /// AddToTaskList is passed as a bool, and the task returns as a typed _TaskItem interface
        /// rather than late-bound.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61460)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _TaskItem GetAssociatedTask([In] bool AddToTaskList);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64011)]
        public virtual extern void ShowCategoriesDialog();
    }
}

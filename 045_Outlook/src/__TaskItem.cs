/*
 * Declares a COM-imported class implementing _TaskItem, with two event interfaces listed as
 * sources. It has the general item calls also found on the report and request classes, plus task
 * calls for assigning, responding, completing, recurrence and status reports. Every method is
 * extern with no managed body, so each call passes straight to the COM object tagged with its
 * DispId. Returns are either late-bound IDispatch objects, which callers cast, or typed interfaces
 * such as _TaskItem and RecurrencePattern, which need no cast.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    /// <summary>
    /// ComImport binds the class to this GUID. The event string lists ItemEvents_10 and ItemEvents,
    /// separated by a null character and ending with two.
    /// </summary>
    [ComImport]
    [Guid("00061032-0000-0000-C000-000000000046")]
    [ComSourceInterfaces("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComVisible(false)]
    public class __TaskItem : _TaskItem
    {
        /// <summary>
        /// SaveMode is an OlInspectorClose enum value passed by value in its underlying type.
        /// </summary>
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

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61606)]
        public virtual extern void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);

        /// <summary>
        /// DestFldr is passed as a MAPIFolder interface pointer, and the result comes back as a
        /// late-bound IDispatch object.
        /// </summary>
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

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);

        /// <summary>
        /// Unlike Copy and Move, Assign returns a typed _TaskItem interface, so its result needs no
        /// cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _TaskItem Assign();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63010)]
        public virtual extern void CancelResponseState();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61605)]
        public virtual extern void ClearRecurrencePattern();

        /// <summary>
        /// The pattern is returned as a RecurrencePattern interface rather than through IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61604)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern RecurrencePattern GetRecurrencePattern();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(62989)]
        public virtual extern void MarkComplete();

        /// <summary>
        /// fNoUI and fAdditionalTextDialog are VARIANTs without Optional, so C# callers must box
        /// and pass a value for both. Response is an OlTaskResponse enum value, and the result is
        /// again a typed _TaskItem.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _TaskItem Respond([In] OlTaskResponse Response, [In, MarshalAs(UnmanagedType.Struct)] object fNoUI, [In, MarshalAs(UnmanagedType.Struct)] object fAdditionalTextDialog);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61557)]
        public virtual extern void Send();

        /// <summary>
        /// The bool return has no MarshalAs, so the runtime's default bool marshaling applies.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63012)]
        public virtual extern bool SkipRecurrence();

        /// <summary>
        /// The report object is returned through IDispatch, and the caller casts it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(62994)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object StatusReport();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64011)]
        public virtual extern void ShowCategoriesDialog();
    }
}

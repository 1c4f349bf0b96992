/*
 * Declares a COM-imported class whose methods have no managed bodies, so the CLR routes every call
 * through the _MeetingItem interface to the COM object behind the wrapper. Values cross that
 * boundary as the MarshalAs attributes direct: strings as BSTR, object parameters as VARIANT, and
 * results either as late-bound IDispatch objects or as typed interface pointers. The class holds
 * no state of its own.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    /// <summary>
    /// ComSourceInterfaces lists the event source interfaces in one string, separated by nulls and
    /// ended by a double null. ClassInterfaceType.None exposes only the implemented interfaces, not
    /// a generated class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0")]
    [Guid("00061036-0000-0000-C000-000000000046")]
    [ComImport()]
    [ComVisible(false)]
    public class __MeetingItem : object, _MeetingItem
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf023)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        /// <summary>
        /// Copy's result is marshaled as IDispatch and typed as object, so callers must cast it or
        /// use late binding to reach its members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf032)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf04a)]
        public virtual extern void Delete();
        /// <summary>
        /// Modal is an optional VARIANT, so leaving it out passes a missing value rather than
        /// false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf0a6)]
        public virtual extern void Display([In, Optional, MarshalAs(UnmanagedType.Struct)] object Modal);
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
        /// <summary>
        /// Unlike Copy, Forward and the reply methods return typed interface pointers, so their
        /// results need no cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf813)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MeetingItem Forward();
        /// <summary>
        /// AddToCalendar is a plain bool, so unlike the VARIANT parameters it cannot be omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf760)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _AppointmentItem GetAssociatedAppointment([In] bool AddToCalendar);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem Reply();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _MailItem ReplyAll();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf075)]
        public virtual extern void Send();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xfa0b)]
        public virtual extern void ShowCategoriesDialog();
    }
}

/*
 * Wraps a COM collection so managed code can index and enumerate it: calls go through _Reminders
 * to the COM object, and IEnumerable lets foreach walk it. DefaultMember names Item, and Item
 * carries dispatch ID 0, the standard default-value ID, so both sides treat Item as the indexer.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    [DefaultMember("Item")]
    [Guid("0006F029-0000-0000-C000-000000000046")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    [ComSourceInterfaces("Outlook.ReminderCollectionEvents\0\0")]
    [ComVisible(false)]
    public class __Reminders : object, _Reminders, IEnumerable
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _Reminder Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x52)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Dispatch ID -4 is the standard new-enumerator ID. The custom marshaler turns the COM
        /// enumerator it returns into an IEnumerator, which is what makes foreach over this class
        /// work.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)0x40)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.2411.0")]
        public virtual extern IEnumerator GetEnumerator();
    }
}

/*
 * Wraps a COM collection class through _OutlookBarShortcuts and forwards Item, Add and Remove to
 * the COM object with no managed logic. Its dispatch IDs match those of the group collection
 * wrapper, which works because dispatch IDs are scoped to each interface.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    [ComSourceInterfaces("Outlook.OutlookBarShortcutsEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("00063057-0000-0000-C000-000000000046")]
    [ComVisible(false)]
    [ComImport()]
    public class __OutlookBarShortcuts : object, _OutlookBarShortcuts
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x51)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern OutlookBarShortcut Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Target and Index are VARIANTs, so the managed side does not constrain Target's type.
        /// Only Name is a BSTR, and only Index may be omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x5f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern OutlookBarShortcut Add([In, MarshalAs(UnmanagedType.Struct)] object Target, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x54)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }
}

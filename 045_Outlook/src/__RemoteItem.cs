/*
 * Declares a COM-imported item class whose extern methods the CLR routes through _RemoteItem to
 * the COM object, with no managed state or logic. It declares only the common item operations,
 * using the same dispatch IDs as the meeting and post item wrappers, so each ID reaches the
 * same-named member in each wrapper.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    [Guid("00061060-0000-0000-C000-000000000046")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0")]
    [ComVisible(false)]
    [ComImport()]
    public class __RemoteItem : object, _RemoteItem
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf023)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);
        /// <summary>
        /// Copy returns an untyped IDispatch object, and the caller casts it to the interface it
        /// expects.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0xf032)]
        public virtual extern object Copy();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf04a)]
        public virtual extern void Delete();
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
        /// <summary>
        /// Path is required and marshaled as a BSTR, while Type is an optional VARIANT and sends a
        /// missing value when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xf051)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0xfa0b)]
        public virtual extern void ShowCategoriesDialog();
    }
}

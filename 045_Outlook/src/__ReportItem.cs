/*
 * Declares a COM-imported class for _ReportItem whose instances come from the COM runtime, not
 * from managed construction. Each method is extern with no managed body, so every call goes
 * straight to the COM object and nothing is stored on the managed side. Each method carries the
 * DispId of its COM member. Parameters and results are marshaled per declaration: BSTR for
 * strings, VARIANT for loose object arguments and IDispatch for returned items.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    /// <summary>
    /// The GUID names the COM class to create. ClassInterfaceType.None and ComVisible(false) stop
    /// the runtime from publishing a class interface of its own. The event list separates two
    /// interface names with a null character and ends with two.
    /// </summary>
    [ComImport]
    [Guid("00061035-0000-0000-C000-000000000046")]
    [ComSourceInterfaces("Outlook.ItemEvents_10\0Outlook.ItemEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComVisible(false)]
    public class __ReportItem : _ReportItem
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61475)]
        public virtual extern void Close([In] OlInspectorClose SaveMode);

        /// <summary>
        /// The copy comes back through IDispatch as a plain object, and callers must cast it to the
        /// interface they need.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61490)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Copy();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61514)]
        public virtual extern void Delete();

        /// <summary>
        /// Modal crosses as a VARIANT and is marked Optional, so a caller may leave it out.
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
        /// Path is sent as a BSTR, and Type is an optional VARIANT, as Modal is in Display.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61521)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Path, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Type);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64011)]
        public virtual extern void ShowCategoriesDialog();
    }
}

/*
 * Declares a COM-imported class implementing _Results, with ResultsEvents named as its only event
 * source. Every method is an extern call into the COM object, tagged with a DispId, and no managed
 * state is kept. Item and the four Get methods each return a late-bound IDispatch object that the
 * caller must cast. The column and sort methods send their settings as BSTR strings.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    /// <summary>
    /// ClassInterfaceType.None means the runtime adds no class interface, and this type is reached
    /// only through _Results.
    /// </summary>
    [ComImport]
    [Guid("00061039-0000-0000-C000-000000000046")]
    [ComSourceInterfaces("Outlook.ResultsEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComVisible(false)]
    public class __Results : _Results
    {
        /// <summary>
        /// Index is marshaled as a VARIANT, so any boxed value can be passed. The COM side decides
        /// which kinds it accepts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(81)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(86)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetFirst();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(88)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetLast();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(87)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetNext();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(89)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetPrevious();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(93)]
        public virtual extern void ResetColumns();

        /// <summary>
        /// Columns is sent as a single BSTR. ResetColumns takes no argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(92)]
        public virtual extern void SetColumns([In, MarshalAs(UnmanagedType.BStr)] string Columns);

        /// <summary>
        /// Descending is an optional VARIANT and may be omitted. Property is sent as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(97)]
        public virtual extern void Sort([In, MarshalAs(UnmanagedType.BStr)] string Property, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Descending);
    }
}

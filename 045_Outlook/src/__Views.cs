/*
 * Wraps a COM collection of View objects so .NET code can index, enumerate, add and remove views.
 * It declares no bodies of its own: the runtime forwards each call to the underlying COM object by
 * its dispatch id.
 */
namespace Outlook
{
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("0006F027-0000-0000-C000-000000000046")]
    [ComVisible(false)]
    [ClassInterface(ClassInterfaceType.None), DefaultMember("Item"), ComSourceInterfaces("Outlook._ViewsEvents\0\0")]
    public class __Views : _Views, IEnumerable
    {
        /// <summary>
        /// Dispatch id 0 makes this the default member, matching DefaultMember("Item"). The index
        /// is marshaled as a VARIANT.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        public virtual extern View Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Dispatch id -4 is the standard new-enum id. The custom marshaler turns the COM
        /// enumerator into an IEnumerator so foreach works.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.2411.0")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Name is passed as a BSTR. SaveOption may be omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x5f)]
        public virtual extern View Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] OlViewType ViewType, [In, Optional] OlViewSaveOption SaveOption);
        /// <summary>
        /// Takes the same VARIANT-style index as Item.
        /// </summary>
        [DispId(0x54)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }
}

/*
 * Wraps a COM collection class whose three extern methods the CLR forwards through
 * _OutlookBarGroups. Item, Add and Remove each take their position argument as a VARIANT, so the
 * managed signature accepts any value and leaves its meaning to the COM object.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    [ComVisible(false)]
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("00063056-0000-0000-C000-000000000046")]
    [ComSourceInterfaces("Outlook.OutlookBarGroupsEvents\0\0")]
    public class __OutlookBarGroups : object, _OutlookBarGroups
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x51)]
        public virtual extern OutlookBarGroup Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Index is optional here, unlike in Item and Remove, while Name is a required BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x5f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern OutlookBarGroup Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x54)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }
}

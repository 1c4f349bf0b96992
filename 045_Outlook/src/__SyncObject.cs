/*
 * Declares a COM-imported class for _SyncObject whose two extern methods, Start and Stop, go by
 * DispId to the COM object, with SyncObjectEvents as its event source.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Outlook
{
    [ComImport]
    [Guid("00063084-0000-0000-C000-000000000046")]
    [ComSourceInterfaces("Outlook.SyncObjectEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComVisible(false)]
    public class __SyncObject : _SyncObject
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8449)]
        public virtual extern void Start();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8450)]
        public virtual extern void Stop();
    }
}

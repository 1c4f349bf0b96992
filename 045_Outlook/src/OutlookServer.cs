namespace Outlook
{
    using System;
    using System.Linq;
    using System.Reflection;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Finds the Outlook server behind the library's classes. There is no COM activation here (no
    /// ole32), so the setting OUTLOOK_SERVER names the server's assembly by its path (the Outlook
    /// stand-in, stubs/Outlook), and New Application makes that assembly's class that carries
    /// Application's CLSID; without the setting, New Application asks COM as before. The server's
    /// objects come back through Application's COM calls as they are. Mono can't hand a COM object
    /// back as one of this library's classes, so the server makes those (Items, MailItem) with Wrap.
    /// </summary>
    internal static class OutlookServer
    {
        internal static readonly string Path = Environment.GetEnvironmentVariable("OUTLOOK_SERVER");

        [ThreadStatic] static object s_wrapped;

        /// <summary>
        /// Creation callback of Application: the server's application object.
        /// </summary>
        internal static IntPtr Start(IntPtr aggregator)
        {
            Type server = Assembly.LoadFrom(Path).GetTypes().First(t => t.GUID == typeof(Application).GUID);
            return Marshal.GetIUnknownForObject(Activator.CreateInstance(server));
        }

        /// <summary>
        /// Makes an object of one of the library's classes whose COM calls go to the server's object.
        /// </summary>
        internal static T Wrap<T>(object serverObject)
        {
            s_wrapped = serverObject;
            try
            {
                return (T)Activator.CreateInstance(typeof(T), true);
            }
            finally
            {
                s_wrapped = null;
            }
        }

        /// <summary>
        /// Creation callback of the classes that Wrap makes: the object given to Wrap.
        /// </summary>
        internal static IntPtr Wrapped(IntPtr aggregator)
        {
            return Marshal.GetIUnknownForObject(s_wrapped);
        }
    }
}

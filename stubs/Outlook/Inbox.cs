// Stand-in for the Outlook program, which can't be had here (stubs/Outlook, README "Outlook"): its
// inbox, a folder of files. A file put into it arrives as an item: a mail item for a mail file
// (*.eml, whose From and Subject header lines give SenderName and Subject), a document item for
// any other file; and ItemAdd fires with it.
namespace OutlookStandIn
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Linq;
    using System.Runtime.InteropServices;
    using System.Threading;

    class Inbox : Outlook.MAPIFolder
    {
        readonly string folder;

        internal Inbox(string folder)
        {
            this.folder = folder;
        }

        public Outlook.Items Items
        {
            get { return Outlook.OutlookServer.Wrap<Outlook.Items>(new Items(folder)); }
        }
    }

    /// <summary>
    /// The inbox's items, and their connection point for ItemsEvents. The files in the folder when
    /// the items are taken are there already; a timer looks four times a second for files added
    /// since. COM calls a sink in the apartment that advised it: a sink advised on a form's thread
    /// is called through that thread's synchronization context.
    /// </summary>
    class Items : Outlook._Items, UCOMIConnectionPointContainer, UCOMIConnectionPoint
    {
        readonly string folder;
        readonly HashSet<string> present;
        readonly Dictionary<int, Tuple<Outlook.ItemsEvents, SynchronizationContext>> sinks = new Dictionary<int, Tuple<Outlook.ItemsEvents, SynchronizationContext>>();
        int lastCookie;
        readonly Timer timer; // held, so that it looks as long as the items live

        internal Items(string folder)
        {
            this.folder = folder;
            present = new HashSet<string>(Directory.GetFiles(folder));
            timer = new Timer(Look, null, 250, 250);
        }

        void Look(object state)
        {
            lock (present)
            {
                string[] files;
                try
                {
                    files = Directory.GetFiles(folder);
                }
                catch (DirectoryNotFoundException)
                {
                    return; // a folder taken away holds no new items
                }
                foreach (string file in files.OrderBy(File.GetLastWriteTimeUtc).ThenBy(name => name))
                {
                    if (present.Add(file))
                        Add(Path.GetExtension(file).Equals(".eml", StringComparison.OrdinalIgnoreCase) ? (object)Outlook.OutlookServer.Wrap<Outlook.MailItem>(new MailItem(file)) : new DocumentItem());
                }
            }
        }

        void Add(object item)
        {
            Tuple<Outlook.ItemsEvents, SynchronizationContext>[] advised;
            lock (sinks)
                advised = sinks.Values.ToArray();
            foreach (var sink in advised)
            {
                if (sink.Item2 == null)
                    sink.Item1.ItemAdd(item);
                else
                    sink.Item2.Post(state => sink.Item1.ItemAdd(item), null);
            }
        }

        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP)
        {
            if (riid != typeof(Outlook.ItemsEvents).GUID)
                throw new COMException("No such connection point.", unchecked((int)0x80040200));
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            lock (sinks)
            {
                pdwCookie = ++lastCookie;
                sinks.Add(pdwCookie, Tuple.Create((Outlook.ItemsEvents)pUnkSink, SynchronizationContext.Current));
            }
        }

        public void Unadvise(int dwCookie)
        {
            lock (sinks)
                sinks.Remove(dwCookie);
        }

        // Not called by the library's event code.
        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }
        public void GetConnectionInterface(out Guid pIID) { throw new NotImplementedException(); }
        public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) { throw new NotImplementedException(); }
        public void EnumConnections(out UCOMIEnumConnections ppEnum) { throw new NotImplementedException(); }
    }

    /// <summary>
    /// A mail item read from a mail file's header lines, up to the first empty line. SenderName is
    /// the name in From ("Jane Doe" of "Jane Doe &lt;jane.doe@example.com&gt;"), or its address.
    /// </summary>
    class MailItem : Outlook._MailItem
    {
        internal MailItem(string file)
        {
            foreach (string line in File.ReadLines(file).TakeWhile(line => line.Length > 0))
            {
                string[] header = line.Split(new[] { ':' }, 2);
                if (header.Length < 2)
                    continue;
                string value = header[1].Trim();
                if (header[0].Equals("From", StringComparison.OrdinalIgnoreCase))
                    SenderName = value.Contains("<") ? value.Substring(0, value.IndexOf('<')).Trim().Trim('"') : value;
                else if (header[0].Equals("Subject", StringComparison.OrdinalIgnoreCase))
                    Subject = value;
            }
        }

        public string SenderName { get; } = "";
        public string Subject { get; } = "";
    }

    /// <summary>
    /// An item that is no mail: a file of another kind, put into the inbox as a document.
    /// </summary>
    class DocumentItem : Outlook._DocumentItem
    {
    }
}

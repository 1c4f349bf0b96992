// Stand-in for the Outlook program, which can't be had here (stubs/Outlook, README "Outlook"): its
// application, session and address book, implementing the interop library's own interfaces with
// only the members that 020 and 047 call. Names resolve against AddressBook.txt.
namespace OutlookStandIn
{
    using System;
    using System.IO;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The application. It carries Application's CLSID, by which the interop library finds it in
    /// this assembly.
    /// </summary>
    [Guid("0006F03A-0000-0000-C000-000000000046")]
    public class Application : Outlook._Application
    {
        readonly NameSpace session = new NameSpace();

        public Outlook._NameSpace Session { get { return session; } }
    }

    /// <summary>
    /// The one session: no profiles and no password, so it is always logged on.
    /// </summary>
    class NameSpace : Outlook._NameSpace
    {
        public void Logon(object Profile, object Password, object ShowDialog, object NewSession)
        {
        }

        public Outlook.Recipient CreateRecipient(string RecipientName)
        {
            return new Recipient(RecipientName);
        }

        /// <summary>
        /// The inbox (the only default folder named) is the folder that OUTLOOK_INBOX names.
        /// </summary>
        public Outlook.MAPIFolder GetDefaultFolder(Outlook.OlDefaultFolders FolderType)
        {
            return new Inbox(Environment.GetEnvironmentVariable("OUTLOOK_INBOX") ?? throw new COMException("The setting OUTLOOK_INBOX names no inbox folder."));
        }
    }

    /// <summary>
    /// A name to be resolved against the address book: the file that OUTLOOK_ADDRESS_BOOK names, or
    /// AddressBook.txt beside this assembly. Its lines are a display name, an address type and an
    /// address, separated by tabs; a name matches whatever the case of its letters.
    /// </summary>
    class Recipient : Outlook.Recipient
    {
        readonly string name;

        internal Recipient(string name)
        {
            this.name = name;
        }

        public Outlook.AddressEntry AddressEntry
        {
            get
            {
                string book = Environment.GetEnvironmentVariable("OUTLOOK_ADDRESS_BOOK") ?? Path.Combine(Path.GetDirectoryName(typeof(Recipient).Assembly.Location), "AddressBook.txt");
                foreach (string line in File.ReadLines(book))
                {
                    string[] fields = line.Split('\t');
                    if (string.Equals(fields[0], name, StringComparison.OrdinalIgnoreCase))
                        return new AddressEntry(fields[1], fields[2]);
                }
                throw new COMException("The name \"" + name + "\" is not in the address book.");
            }
        }
    }

    class AddressEntry : Outlook.AddressEntry
    {
        internal AddressEntry(string type, string address)
        {
            Type = type;
            Address = address;
        }

        public string Type { get; }
        public string Address { get; }
    }
}

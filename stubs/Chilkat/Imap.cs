// Stand-in for Chilkat's Imap as the Mailer calls it (connect, login, select, search, fetch, flags, list
// mailboxes), handing the IMAP work on to MailKit. Each method returns its result and records success and
// the error text; LastErrorXml holds the same error as <error method="..."><message>...</message></error>.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Security;
using MailKit;
using MailKit.Net.Imap;
using MailKit.Security;

namespace Chilkat
{
    public class Imap
    {
        private readonly ImapClient client = new ImapClient();
        private ImapFolder folder;

        public int Port { get; set; } = 143;

        // Ssl: TLS from the start; StartTls (without Ssl): a plain connection upgraded with STARTTLS.
        public bool Ssl { get; set; }
        public bool StartTls { get; set; }

        public bool LastMethodSuccess { get; private set; }
        public string LastErrorText { get; private set; } = "";
        public string LastErrorXml { get; private set; } = "";

        private T Run<T>(string method, T failed, Func<T> work)
        {
            try
            {
                T result = work();
                LastMethodSuccess = true;
                LastErrorText = "";
                LastErrorXml = "";
                return result;
            }
            catch (Exception ex)
            {
                LastMethodSuccess = false;
                LastErrorText = method + ": " + ex.Message;
                LastErrorXml = "<error method=\"" + SecurityElement.Escape(method) + "\"><message>" +
                               SecurityElement.Escape(ex.Message) + "</message></error>";
                return failed;
            }
        }

        public bool Connect(string hostname)
        {
            return Run("Connect", false, () =>
            {
                var options = Ssl ? SecureSocketOptions.SslOnConnect
                            : StartTls ? SecureSocketOptions.StartTls
                            : SecureSocketOptions.None;
                client.Connect(hostname, Port, options);
                return true;
            });
        }

        public bool Login(string login, string password)
        {
            return Run("Login", false, () =>
            {
                client.Authenticate(login ?? "", password ?? "");
                return true;
            });
        }

        public bool SelectMailbox(string mailbox)
        {
            return Run("SelectMailbox", false, () =>
            {
                var f = (ImapFolder)client.GetFolder(mailbox);
                f.Open(FolderAccess.ReadWrite);
                folder = f;
                return true;
            });
        }

        // Searches the selected mailbox with an IMAP search key ("ALL", "NOT SEEN", ...); newest first when descending.
        public MessageSet Search(string criteria, bool descending)
        {
            return Run("Search", null, () =>
            {
                var uids = SelectedFolder().Search(criteria).UniqueIds.OrderBy(u => u.Id).ToList();
                if (descending) uids.Reverse();
                return new MessageSet(uids);
            });
        }

        // Downloads the whole messages of the set; reading them marks them as seen.
        public EmailBundle FetchBundle(MessageSet messageSet)
        {
            return Run("FetchBundle", null, () =>
            {
                var f = SelectedFolder();
                var bundle = new EmailBundle();
                foreach (var uid in messageSet.Uids)
                    bundle.Emails.Add(new Email(f.GetMessage(uid), uid));
                if (messageSet.Uids.Count > 0) f.AddFlags(messageSet.Uids, MessageFlags.Seen, true);
                return bundle;
            });
        }

        // Sets (value 1) or clears (value 0) a flag such as "Deleted" or "Seen" on the message on the server.
        public bool SetMailFlag(Email email, string flagName, int value)
        {
            return Run("SetMailFlag", false, () =>
            {
                var f = SelectedFolder();
                var name = (flagName ?? "").TrimStart('\\');
                MessageFlags flag;
                if (!Enum.TryParse(name, true, out flag) || flag == MessageFlags.None || flag == MessageFlags.UserDefined)
                {
                    flag = MessageFlags.None;
                }
                var request = new StoreFlagsRequest(value != 0 ? StoreAction.Add : StoreAction.Remove, flag) { Silent = true };
                if (flag == MessageFlags.None) request.Keywords.Add(name);
                f.Store(email.Uid, request);
                return true;
            });
        }

        // Lists the mailboxes under the reference whose names match the pattern ("*": every mailbox).
        public Mailboxes ListMailboxes(string reference, string wildcardedMailbox)
        {
            return Run("ListMailboxes", null, () =>
            {
                var names = new List<string>();
                foreach (var ns in client.PersonalNamespaces)
                    foreach (var f in client.GetFolders(ns, StatusItems.None, false))
                        if (f.Exists && !names.Contains(f.FullName) && Matches(f.FullName, reference, wildcardedMailbox, ns.DirectorySeparator))
                            names.Add(f.FullName);
                var inbox = client.Inbox;
                if (inbox != null && !names.Contains(inbox.FullName) && Matches(inbox.FullName, reference, wildcardedMailbox, inbox.DirectorySeparator))
                    names.Insert(0, inbox.FullName);
                return new Mailboxes(names);
            });
        }

        // IMAP LIST patterns: '*' matches anything, '%' anything but the hierarchy separator.
        private static bool Matches(string name, string reference, string pattern, char separator)
        {
            var full = (reference ?? "") + (pattern ?? "*");
            var regex = "^" + System.Text.RegularExpressions.Regex.Escape(full)
                .Replace("\\*", ".*").Replace("%", "[^" + System.Text.RegularExpressions.Regex.Escape(separator.ToString()) + "]*") + "$";
            return System.Text.RegularExpressions.Regex.IsMatch(name, regex, System.Text.RegularExpressions.RegexOptions.IgnoreCase);
        }

        public bool Disconnect()
        {
            return Run("Disconnect", false, () =>
            {
                folder = null;
                if (client.IsConnected) client.Disconnect(true);
                return true;
            });
        }

        private ImapFolder SelectedFolder()
        {
            if (folder == null || !folder.IsOpen) throw new InvalidOperationException("No mailbox is selected.");
            return folder;
        }
    }

    // The message UIDs that Imap.Search found.
    public class MessageSet
    {
        internal MessageSet(IList<UniqueId> uids)
        {
            Uids = uids;
        }

        internal IList<UniqueId> Uids { get; private set; }

        public int Count
        {
            get { return Uids.Count; }
        }
    }

    // The messages that Imap.FetchBundle downloaded.
    public class EmailBundle
    {
        internal readonly List<Email> Emails = new List<Email>();

        public int MessageCount
        {
            get { return Emails.Count; }
        }

        public Email GetEmail(int index)
        {
            return Emails[index];
        }
    }

    // The mailbox names that Imap.ListMailboxes found.
    public class Mailboxes
    {
        private readonly List<string> names;

        internal Mailboxes(List<string> names)
        {
            this.names = names;
        }

        public int Count
        {
            get { return names.Count; }
        }

        public string GetName(int index)
        {
            return names[index];
        }
    }

    // One downloaded message, with the UID it has in the selected mailbox.
    public class Email
    {
        internal Email(MimeKit.MimeMessage message, UniqueId uid)
        {
            Message = message;
            Uid = uid;
        }

        internal MimeKit.MimeMessage Message { get; private set; }
        internal UniqueId Uid { get; private set; }

        public string Subject
        {
            get { return Message.Subject ?? ""; }
        }
    }
}

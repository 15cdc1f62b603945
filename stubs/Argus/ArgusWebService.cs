// Stand-in for the Argus secure-messaging web service (ArgusWebServiceAPI_V2), a server that
// can't be had here. The service's data is a folder: Argus/ in the user's application-data
// folder, or the folder that a file: URL names.
//   addressbook.txt  one provider a line, '|' separated:
//     service_foreign_key|service_sitename|service_servicename|prac_givenname|prac_sn|prac_foreign_key|service_e_capable (true/false)|argus email|provider id|HPI-I|HSD id
//     lines starting with # are comments
//   Outbox/          every sent message: <id>.xml with the message fields, and its attachment beside it
// A login needs a user name and a password; a URL that is neither http(s) nor file: is refused.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace ArgusWebServiceAPI
{
    public class ArgusProvider
    {
        public string ServiceForeignKey, ServiceSiteName, ServiceName, PracGivenName, PracSurname, PracForeignKey, ArgusEmail, ProviderID, HPII, HSDID;
        public bool ServiceECapable;
    }

    public class ArgusWebServiceClient
    {
        private readonly string _folder;
        private bool _loggedIn;

        public ArgusWebServiceClient(string url)
        {
            if (!Uri.TryCreate(url, UriKind.Absolute, out var uri) || !(uri.IsFile || uri.Scheme == "http" || uri.Scheme == "https"))
                throw new UriFormatException("Invalid Argus service URL: " + url);
            _folder = uri.IsFile ? uri.LocalPath : Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Argus");
        }

        public bool Login(string username, string password, out string error)
        {
            error = "";
            if (string.IsNullOrEmpty(username) || string.IsNullOrEmpty(password))
            {
                error = "Login failed: user name and password are required";
                return false;
            }
            _loggedIn = true;
            return true;
        }

        public List<ArgusProvider> AddressBook()
        {
            CheckLogin();
            var file = Path.Combine(_folder, "addressbook.txt");
            var list = new List<ArgusProvider>();
            if (!File.Exists(file)) return list;
            foreach (var line in File.ReadAllLines(file))
            {
                if (line.Trim().Length == 0 || line.StartsWith("#")) continue;
                var f = line.Split('|');
                string F(int i) => i < f.Length ? f[i].Trim() : "";
                list.Add(new ArgusProvider
                {
                    ServiceForeignKey = F(0), ServiceSiteName = F(1), ServiceName = F(2), PracGivenName = F(3), PracSurname = F(4),
                    PracForeignKey = F(5), ServiceECapable = string.Equals(F(6), "true", StringComparison.OrdinalIgnoreCase),
                    ArgusEmail = F(7), ProviderID = F(8), HPII = F(9), HSDID = F(10)
                });
            }
            return list;
        }

        /// <summary>Sends a message with one attachment to an Argus address ("service-practitioner"); returns the message id.</summary>
        public string SendMessage(string fromName, string fromAddress, string subject, string toAddress, string toName, IDictionary<string, string> fields, string attachmentPath)
        {
            CheckLogin();
            if (string.IsNullOrEmpty(toAddress)) throw new ArgumentException("No recipient Argus address");
            if (string.IsNullOrEmpty(fromAddress)) throw new ArgumentException("No sender Argus address");
            var known = AddressBook().Any(p => p.ArgusEmail == toAddress || (p.ServiceForeignKey + "-" + p.PracForeignKey) == toAddress);
            if (!known) throw new InvalidOperationException("Recipient " + toAddress + " is not in the Argus address book");
            var outbox = Path.Combine(_folder, "Outbox");
            Directory.CreateDirectory(outbox);
            var id = Guid.NewGuid().ToString("N");
            var doc = new XElement("message", new XAttribute("id", id),
                new XElement("from", new XAttribute("address", fromAddress), fromName ?? ""),
                new XElement("to", new XAttribute("address", toAddress), toName ?? ""),
                new XElement("subject", subject ?? ""),
                fields.Select(kv => new XElement("field", new XAttribute("name", kv.Key), kv.Value ?? "")));
            if (!string.IsNullOrEmpty(attachmentPath))
            {
                var copy = Path.Combine(outbox, id + "_" + Path.GetFileName(attachmentPath));
                File.Copy(attachmentPath, copy);
                doc.Add(new XElement("attachment", Path.GetFileName(copy)));
            }
            doc.Save(Path.Combine(outbox, id + ".xml"));
            return id;
        }

        private void CheckLogin()
        {
            if (!_loggedIn) throw new InvalidOperationException("Not logged in to the Argus service");
        }
    }
}

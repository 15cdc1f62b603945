// Stand-in for the ReferralNet secure-messaging web service, a server that can't be had here.
// Its data is the folder ReferralNet/ in the user's application-data folder:
//   directory.txt  one person a line, '|' separated: id|firstName|middleName|lastName|telephoneNumber|address|status|statusMessage
//                  (# starts a comment line)
//   Sent/          every message sent: <messageID>.hl7 (the HL7 text) addressed to the recipient's id
// Every call needs the account id, password and a client certificate thumbprint; a missing one
// is refused as the service would refuse it.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

namespace ReferralNet
{
    public class ReferralNetPerson
    {
        public string Id, FirstName, MiddleName, LastName, TelephoneNumber, Address, Status, StatusMessage;
    }

    public class ReferralNetException : Exception
    {
        public ReferralNetException(string message) : base(message) { }
    }

    public class ReferralNetClient
    {
        private readonly string _folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ReferralNet");

        public ReferralNetClient(string accountId, string password, string certificateThumbprint)
        {
            if (string.IsNullOrEmpty(accountId) || string.IsNullOrEmpty(password)) throw new ReferralNetException("ReferralNet account id and password are required");
            if (string.IsNullOrEmpty(certificateThumbprint)) throw new ReferralNetException("No ReferralNet client certificate");
        }

        /// <summary>People whose id, first or last name contains the term (case-insensitive).</summary>
        public List<ReferralNetPerson> Search(string term)
        {
            var file = Path.Combine(_folder, "directory.txt");
            var list = new List<ReferralNetPerson>();
            if (!File.Exists(file)) return list;
            foreach (var line in File.ReadAllLines(file))
            {
                if (line.Trim().Length == 0 || line.StartsWith("#")) continue;
                var f = line.Split('|');
                string F(int i) => i < f.Length ? f[i].Trim() : "";
                var p = new ReferralNetPerson { Id = F(0), FirstName = F(1), MiddleName = F(2), LastName = F(3), TelephoneNumber = F(4), Address = F(5), Status = F(6), StatusMessage = F(7) };
                bool Has(string s) => s.IndexOf(term ?? "", StringComparison.OrdinalIgnoreCase) >= 0;
                if (Has(p.Id) || Has(p.FirstName) || Has(p.LastName)) list.Add(p);
            }
            return list;
        }

        /// <summary>Sends one HL7 message to a ReferralNet id; the message id is returned.</summary>
        public string Send(string recipientId, string messageId, string hl7Message)
        {
            if (string.IsNullOrEmpty(recipientId)) throw new ReferralNetException("The recipient has no ReferralNet id");
            if (string.IsNullOrEmpty(hl7Message) || !hl7Message.StartsWith("MSH")) throw new ReferralNetException("Not an HL7 message");
            var sent = Path.Combine(_folder, "Sent");
            Directory.CreateDirectory(sent);
            File.WriteAllText(Path.Combine(sent, messageId + ".hl7"), "TO:" + recipientId + "\r" + hl7Message);
            return messageId;
        }
    }
}

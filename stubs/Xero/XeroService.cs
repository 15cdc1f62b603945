// Stand-in for Xero's accounting service as the Xero export uses it: bank transactions (received
// payments) are sent for an organisation named by its API key and get an id back. It keeps what it is
// sent in one XML file per API key under the local application data folder, refuses a missing key,
// account or amount, and answers a repeated reference with the transaction already recorded.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace Xero
{
    public partial class XeroBankTransaction
    {
        public string Id { get; set; }
        public string Reference { get; set; }
        public DateTime Date { get; set; }
        public string ContactName { get; set; }
        public string AccountCode { get; set; }
        public decimal Amount { get; set; }
    }

    public partial class XeroException : Exception
    {
        public XeroException(string message) : base(message) { }
    }

    public partial class XeroService
    {
        readonly string _file;

        public XeroService(string apiKey)
        {
            if (string.IsNullOrWhiteSpace(apiKey)) throw new XeroException("No Xero API key given");
            var folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "XeroStandIn");
            Directory.CreateDirectory(folder);
            var name = new string(apiKey.Select(ch => char.IsLetterOrDigit(ch) ? ch : '_').ToArray());
            _file = Path.Combine(folder, name + ".xml");
        }

        public IList<XeroBankTransaction> GetBankTransactions()
        {
            if (!File.Exists(_file)) return new List<XeroBankTransaction>();
            return XDocument.Load(_file).Root.Elements("BankTransaction").Select(e => new XeroBankTransaction
            {
                Id = (string)e.Attribute("Id"),
                Reference = (string)e.Attribute("Reference"),
                Date = DateTime.Parse((string)e.Attribute("Date"), CultureInfo.InvariantCulture),
                ContactName = (string)e.Attribute("ContactName"),
                AccountCode = (string)e.Attribute("AccountCode"),
                Amount = decimal.Parse((string)e.Attribute("Amount"), CultureInfo.InvariantCulture)
            }).ToList();
        }

        /// <summary>Records a received payment in the account given; returns its id.</summary>
        public string CreateBankTransaction(XeroBankTransaction transaction)
        {
            if (string.IsNullOrWhiteSpace(transaction.AccountCode)) throw new XeroException("No bank account given for " + transaction.Reference);
            if (transaction.Amount == 0) throw new XeroException("No amount given for " + transaction.Reference);
            var existing = GetBankTransactions().FirstOrDefault(t => t.Reference == transaction.Reference && !string.IsNullOrEmpty(t.Reference));
            if (existing != null) { transaction.Id = existing.Id; return existing.Id; }
            transaction.Id = Guid.NewGuid().ToString();
            var doc = File.Exists(_file) ? XDocument.Load(_file) : new XDocument(new XElement("BankTransactions"));
            doc.Root.Add(new XElement("BankTransaction",
                new XAttribute("Id", transaction.Id),
                new XAttribute("Reference", transaction.Reference ?? ""),
                new XAttribute("Date", transaction.Date.ToString("s", CultureInfo.InvariantCulture)),
                new XAttribute("ContactName", transaction.ContactName ?? ""),
                new XAttribute("AccountCode", transaction.AccountCode),
                new XAttribute("Amount", transaction.Amount.ToString(CultureInfo.InvariantCulture))));
            doc.Save(_file);
            return transaction.Id;
        }
    }
}

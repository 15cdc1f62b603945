// Stand-in for Tyro.Integ (the Tyro EFTPOS terminal SDK, a device that can't be had here).
// The terminal adapter completes each purchase or refund for the amount, merchant and
// terminal it is given, raises ReceiptReturned and TransactionCompleted, and keeps the
// transaction in a journal file in the user's application-data folder; the reconciliation
// reports answer from that journal, as Tyro's reconciliation XML.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Xml.Linq;
using Tyro.Integ.Domain;

namespace Tyro.Integ
{
    public delegate void ReceiptReturnedHandler(Receipt receipt);
    public delegate void ErrorOccuredHandler(Error error);
    public delegate void TransactionCompletedHandler(Transaction transaction);

    /// <summary>Who the point of sale is: vendor, product, version and site.</summary>
    public class POSInformation
    {
        public POSInformation(string vendorName, string productName, string productVersion, string siteReference)
        {
            VendorName = vendorName; ProductName = productName; ProductVersion = productVersion; SiteReference = siteReference;
        }
        public string VendorName { get; }
        public string ProductName { get; }
        public string ProductVersion { get; }
        public string SiteReference { get; }
    }

    public class TerminalAdapter
    {
        private readonly POSInformation _pos;

        public TerminalAdapter(POSInformation posInformation) { _pos = posInformation; }

        public event ReceiptReturnedHandler ReceiptReturned;
        public event ErrorOccuredHandler ErrorOccured;
        public event TransactionCompletedHandler TransactionCompleted;

        /// <summary>
        /// Fixed at 1.0.0 in this stub whatever it runs with; the real adapter reports the version
        /// of the installed SDK.
        /// </summary>
        public int VersionNumberMajor => 1;
        public int VersionNumberMinor => 0;
        public int VersionNumberPatch => 0;

        /// <summary>A purchase of amount (and cash out) cents; true when the request was taken.</summary>
        public bool PurchaseMidTid(string mid, string tid, int amount, int cashOut) => Complete("purchase", mid, tid, amount, cashOut);

        /// <summary>A refund of amount cents; true when the request was taken.</summary>
        public bool RefundMidTid(string mid, string tid, int amount) => Complete("refund", mid, tid, amount, 0);

        /// <summary>
        /// Every request that passes the amount and ID checks is journalled and approved at once.
        /// ReceiptReturned and TransactionCompleted are raised before the method returns. A real
        /// terminal waits for the card holder, can decline or cancel, and raises its events later.
        /// </summary>
        private bool Complete(string type, string mid, string tid, int amount, int cashOut)
        {
            if (amount <= 0 || cashOut < 0 || string.IsNullOrWhiteSpace(mid) || string.IsNullOrWhiteSpace(tid))
            {
                ErrorOccured?.Invoke(new Error(amount <= 0 ? "The amount must be more than zero." : "Merchant and terminal IDs are required.", false));
                return false;
            }
            var entry = Journal.Add(type, mid.Trim(), tid.Trim(), amount, cashOut);
            var receipt = new StringBuilder()
                .AppendLine(_pos.ProductName + " " + _pos.ProductVersion)
                .AppendLine("MID " + entry.Mid + "  TID " + entry.Tid)
                .AppendLine(entry.Time.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture))
                .AppendLine(type.ToUpperInvariant())
                .AppendLine("AMOUNT  " + (amount / 100m).ToString("0.00", CultureInfo.InvariantCulture));
            if (cashOut > 0) receipt.AppendLine("CASH OUT  " + (cashOut / 100m).ToString("0.00", CultureInfo.InvariantCulture));
            receipt.AppendLine("APPROVED  AUTH " + entry.Authorisation).AppendLine("REF " + entry.Reference);
            ReceiptReturned?.Invoke(new Receipt(receipt.ToString()));
            TransactionCompleted?.Invoke(new Transaction
            {
                ID = entry.Id, Status = "COMPLETED", Result = "APPROVED", AuthorisationCode = entry.Authorisation,
                ReferenceNumber = entry.Reference, CardType = entry.CardType
            });
            return true;
        }
    }

    /// <summary>A report answer: its text, or the error that stopped it.</summary>
    public interface IReport
    {
        Error GetError();
        string GetText();
    }

    public class TerminalAdapterReports
    {
        private class Report : IReport
        {
            public Error Error; public string Text;
            public Error GetError() => Error;
            public string GetText() => Text;
        }

        /// <summary>Totals by card type for one terminal's business day (yyyyMMdd), as reconciliation-summary XML.</summary>
        public IReport ReconciliationReportSummaryMidTid(string mid, string tid, string yyyyMMdd)
        {
            // The reports are built only from this stub's local journal, so they list only what
            // went through the stub on this machine. The real reports come from Tyro's own records
            // for the terminal.
            if (!Select(mid, tid, yyyyMMdd, out var day, out var entries, out var error)) return new Report { Error = error };
            var root = Root("reconciliation-summary", mid, tid, day, entries);
            foreach (var card in entries.GroupBy(e => e.CardType))
            {
                var purchases = card.Where(e => e.Type == "purchase").Sum(e => e.Amount) / 100m;
                var refunds = card.Where(e => e.Type == "refund").Sum(e => e.Amount) / 100m;
                var cashOut = card.Sum(e => e.CashOut) / 100m;
                root.Add(new XElement("card", new XAttribute("type", card.Key), new XAttribute("purchases", purchases),
                    new XAttribute("refunds", refunds), new XAttribute("cash-out", cashOut), new XAttribute("total", purchases + cashOut - refunds)));
            }
            return new Report { Text = root.ToString() };
        }

        /// <summary>Every transaction of one terminal's business day (yyyyMMdd), as reconciliation-detail XML.</summary>
        public IReport ReconciliationReportDetailedMidTid(string mid, string tid, string yyyyMMdd)
        {
            if (!Select(mid, tid, yyyyMMdd, out var day, out var entries, out var error)) return new Report { Error = error };
            var root = Root("reconciliation-detail", mid, tid, day, entries);
            foreach (var e in entries)
                root.Add(new XElement("transaction", new XAttribute("type", e.Type), new XAttribute("card-type", e.CardType),
                    new XAttribute("amount", e.Amount / 100m), new XAttribute("tyro-reference", e.Reference),
                    new XAttribute("merchant-reference", e.Id),
                    new XAttribute("transaction-local-date-time", e.Time.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)),
                    new XAttribute("settlement-date", e.Time.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))));
            return new Report { Text = root.ToString() };
        }

        private static XElement Root(string name, string mid, string tid, DateTime day, List<Journal.Entry> entries) =>
            new XElement(name, new XAttribute("mid", mid.Trim()), new XAttribute("tid", tid.Trim()),
                new XAttribute("terminal-business-day", day.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)),
                new XAttribute("total", entries.Sum(e => e.Type == "refund" ? -e.Amount : e.Amount + e.CashOut) / 100m));

        private static bool Select(string mid, string tid, string yyyyMMdd, out DateTime day, out List<Journal.Entry> entries, out Error error)
        {
            entries = null; error = null;
            if (!DateTime.TryParseExact(yyyyMMdd, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, out day))
                error = new Error("The report date must be given as yyyyMMdd.", false);
            else if (string.IsNullOrWhiteSpace(mid) || string.IsNullOrWhiteSpace(tid))
                error = new Error("Merchant and terminal IDs are required.", false);
            if (error != null) return false;
            var d = day;
            entries = Journal.Read().Where(e => e.Mid == mid.Trim() && e.Tid == tid.Trim() && e.Time.Date == d).ToList();
            return true;
        }
    }

    /// <summary>The transactions the terminal completed, one tab-separated line each.</summary>
    internal static class Journal
    {
        internal class Entry
        {
            public string Id, Type, Mid, Tid, Authorisation, Reference, CardType;
            public int Amount, CashOut;
            public DateTime Time;
        }

        private static readonly object Gate = new object();

        internal static string FilePath =>
            Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Tyro", "transactions.txt");

        internal static Entry Add(string type, string mid, string tid, int amount, int cashOut)
        {
            lock (Gate)
            {
                var count = Read().Count + 1;
                // The card type is always EFTPOS. The authorisation and reference come from the
                // journal count: the fifth entry gets authorisation 000005 and reference 100005. A
                // real terminal gives the card scheme and the host's own codes instead.
                var e = new Entry
                {
                    Id = count.ToString(), Type = type, Mid = mid, Tid = tid, Amount = amount, CashOut = cashOut,
                    Time = DateTime.Now, Authorisation = (count % 1000000).ToString("000000"), Reference = (100000 + count).ToString(),
                    CardType = "EFTPOS"
                };
                Directory.CreateDirectory(Path.GetDirectoryName(FilePath));
                File.AppendAllText(FilePath, string.Join("\t", e.Id, e.Type, e.Mid, e.Tid, e.Amount, e.CashOut,
                    e.Time.ToString("o", CultureInfo.InvariantCulture), e.Authorisation, e.Reference, e.CardType) + Environment.NewLine);
                return e;
            }
        }

        internal static List<Entry> Read()
        {
            if (!File.Exists(FilePath)) return new List<Entry>();
            return File.ReadAllLines(FilePath).Select(l => l.Split('\t')).Where(f => f.Length == 10).Select(f => new Entry
            {
                Id = f[0], Type = f[1], Mid = f[2], Tid = f[3], Amount = int.Parse(f[4]), CashOut = int.Parse(f[5]),
                Time = DateTime.Parse(f[6], CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind), Authorisation = f[7], Reference = f[8], CardType = f[9]
            }).ToList();
        }
    }
}

namespace Tyro.Integ.Domain
{
    public class Receipt
    {
        public Receipt(string text) { Text = text; }
        public string Text { get; }
    }

    public class Error
    {
        public Error(string errorMessage, bool transactionStarted) { ErrorMessage = errorMessage; TransactionStarted = transactionStarted; }
        public string ErrorMessage { get; }
        public bool TransactionStarted { get; }
    }

    /// <summary>A transaction the terminal completed.</summary>
    public class Transaction
    {
        public string ID { get; set; }
        public string Status { get; set; }
        public string Result { get; set; }
        public string AuthorisationCode { get; set; }
        public string ReferenceNumber { get; set; }
        public string CardType { get; set; }
    }
}

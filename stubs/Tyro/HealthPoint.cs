// Stand-in for the HealthPoint (private health fund claiming) part of Tyro.Integ, the Tyro terminal
// SDK. The adapter takes a claim of service items for a provider at a merchant/terminal, answers it
// as the fund would (the stand-in's fund pays half of each item's fee as its benefit, to the cent),
// keeps each approved claim in a journal file beside the EFTPOS one, and answers the claims and
// payments reconciliation reports of a day from that journal, as XML.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace Tyro.Integ
{
    /// <summary>One service on a HealthPoint claim; the fee is in cents.</summary>
    public class HealthPointClaimItem
    {
        public string ServiceCode { get; set; }
        public string Description { get; set; }
        public string PatientId { get; set; }
        public DateTime ServiceDate { get; set; }
        public int Fee { get; set; }
    }

    /// <summary>The fund's answer to a claim; amounts are in cents.</summary>
    public class HealthPointClaimResult
    {
        public string Result { get; set; }
        public string RefTag { get; set; }
        public string HealthFundId { get; set; }
        public string ResponseCode { get; set; }
        public string Text { get; set; }
        public int TotalClaimAmount { get; set; }
        public int TotalBenefitAmount { get; set; }
        public DateTime TransactionDateTime { get; set; }
    }

    public class HealthPointAdapter
    {
        private readonly POSInformation _pos;

        public HealthPointAdapter(POSInformation posInformation) { _pos = posInformation; }

        /// <summary>
        /// Claims the items for the provider. A claim with no provider, no items or an item with
        /// no code or fee is declined; an estimate is answered but not kept.
        /// </summary>
        public HealthPointClaimResult ClaimMidTid(string mid, string tid, string providerId, string healthFundId, IList<HealthPointClaimItem> items, bool estimateOnly)
        {
            var result = new HealthPointClaimResult { TransactionDateTime = DateTime.Now, HealthFundId = healthFundId };
            string refusal = null;
            if (string.IsNullOrWhiteSpace(mid) || string.IsNullOrWhiteSpace(tid)) refusal = "Merchant and terminal IDs are required.";
            else if (string.IsNullOrWhiteSpace(providerId)) refusal = "A provider ID is required.";
            else if (items == null || items.Count == 0) refusal = "The claim has no items.";
            else if (items.Any(i => string.IsNullOrWhiteSpace(i.ServiceCode) || i.Fee <= 0)) refusal = "Every item needs a service code and a fee.";
            if (refusal != null)
            {
                result.Result = "DECLINED"; result.ResponseCode = "96"; result.Text = refusal;
                return result;
            }
            result.TotalClaimAmount = items.Sum(i => i.Fee);
            result.TotalBenefitAmount = items.Sum(i => (int)Math.Round(i.Fee / 2m, MidpointRounding.AwayFromZero));
            result.Result = "APPROVED"; result.ResponseCode = "00";
            result.Text = estimateOnly ? "Rebate estimate" : "Claim approved";
            if (!estimateOnly)
                result.RefTag = HealthPointJournal.Add(mid.Trim(), tid.Trim(), providerId.Trim(), healthFundId ?? "", result);
            return result;
        }

        /// <summary>The claims of one terminal's day (yyyyMMdd), as claims-reconciliation-response XML.</summary>
        public IReport ClaimsReconciliationReportMidTid(string mid, string tid, string yyyyMMdd) => Report("claims-reconciliation-response", "claim", mid, tid, yyyyMMdd);

        /// <summary>The fund payments of one terminal's day (yyyyMMdd), as payments-reconciliation-response XML.</summary>
        public IReport PaymentsReconciliationReportMidTid(string mid, string tid, string yyyyMMdd) => Report("payments-reconciliation-response", "payment", mid, tid, yyyyMMdd);

        private static IReport Report(string root, string element, string mid, string tid, string yyyyMMdd)
        {
            if (!DateTime.TryParseExact(yyyyMMdd, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, out var day))
                return new HealthPointReport { Error = new Domain.Error("The report date must be given as yyyyMMdd.", false) };
            if (string.IsNullOrWhiteSpace(mid) || string.IsNullOrWhiteSpace(tid))
                return new HealthPointReport { Error = new Domain.Error("Merchant and terminal IDs are required.", false) };
            var x = new XElement(root);
            foreach (var c in HealthPointJournal.Read().Where(c => c.Mid == mid.Trim() && c.Tid == tid.Trim() && c.Time.Date == day.Date))
            {
                var e = new XElement(element,
                    new XElement("transactiondatetime", c.Time.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)),
                    new XElement("settlementdatetime", c.Time.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)),
                    new XElement("providerid", c.Provider),
                    new XElement("privatehealthfundid", c.Fund),
                    new XElement("reftag", c.RefTag),
                    new XElement("totalclaimamount", (c.Claim / 100m).ToString("0.00", CultureInfo.InvariantCulture)),
                    new XElement("privatehealthfundtotalbenefitamount", (c.Benefit / 100m).ToString("0.00", CultureInfo.InvariantCulture)));
                if (element == "claim")
                    e.Add(new XElement("terminaldatetime", c.Time.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)),
                        new XElement("responsedatetime", c.Time.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)),
                        new XElement("status", "APPROVED"), new XElement("privatehealthfundresponsecode", "00"), new XElement("text", "Claim approved"));
                x.Add(e);
            }
            return new HealthPointReport { Text = x.ToString() };
        }

        private class HealthPointReport : IReport
        {
            public Domain.Error Error; public string Text;
            public Domain.Error GetError() => Error;
            public string GetText() => Text;
        }
    }

    /// <summary>The approved HealthPoint claims, one tab-separated line each.</summary>
    internal static class HealthPointJournal
    {
        internal class Entry { public string RefTag, Mid, Tid, Provider, Fund; public int Claim, Benefit; public DateTime Time; }

        private static readonly object Gate = new object();

        private static string FilePath =>
            Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Tyro", "healthpoint.txt");

        internal static string Add(string mid, string tid, string provider, string fund, HealthPointClaimResult r)
        {
            lock (Gate)
            {
                var refTag = "HP" + (Read().Count + 1).ToString("000000");
                Directory.CreateDirectory(Path.GetDirectoryName(FilePath));
                File.AppendAllText(FilePath, string.Join("\t", refTag, mid, tid, provider, fund, r.TotalClaimAmount, r.TotalBenefitAmount,
                    r.TransactionDateTime.ToString("o", CultureInfo.InvariantCulture)) + Environment.NewLine);
                return refTag;
            }
        }

        internal static List<Entry> Read()
        {
            if (!File.Exists(FilePath)) return new List<Entry>();
            return File.ReadAllLines(FilePath).Select(l => l.Split('\t')).Where(f => f.Length == 8).Select(f => new Entry
            {
                RefTag = f[0], Mid = f[1], Tid = f[2], Provider = f[3], Fund = f[4], Claim = int.Parse(f[5]), Benefit = int.Parse(f[6]),
                Time = DateTime.Parse(f[7], CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
            }).ToList();
        }
    }
}

// Stand-in for the HI Service vendor library (Nehta.VendorLibrary.HI / .Common): the consumer
// search clients answer from a registry file of identities instead of the web service. The
// file is the endpoint when it is a file: URI, else HIService/registry.txt in the user's
// application-data folder; one identity a line, '|' separated:
//   ihi|familyName|givenName|dateOfBirth (yyyy-MM-dd)|sex (F/I/M/N)|medicareCardNumber|medicareIRN|dvaFileNumber|ihiStatus|ihiRecordStatus
// Lines starting with # are comments. A search answers the one identity that matches it, or a
// result whose service message says that none (or more than one) was found. Requests without
// the fields the operation needs get the service's fault. Certificate lookup and the Luhn check
// do their real work.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Security.Cryptography.X509Certificates;
using System.ServiceModel;
using Single = nehta.mcaR3.ConsumerSearchIHI;
using Batch = nehta.mcaR3.ConsumerSearchIHIBatchSync;

namespace Nehta.VendorLibrary.Common
{
    public static class X509CertificateUtil
    {
        /// <summary>The one certificate of the store that matches; an exception when there is none.</summary>
        public static X509Certificate2 GetCertificate(string findValue, X509FindType findType, StoreName storeName, StoreLocation storeLocation, bool valid)
        {
            var store = new X509Store(storeName, storeLocation);
            store.Open(OpenFlags.ReadOnly);
            try
            {
                var found = store.Certificates.Find(findType, findValue, valid);
                if (found.Count == 0) throw new ArgumentException("No certificate was found for '" + findValue + "' in " + storeLocation + "\\" + storeName + ".");
                return found[0];
            }
            finally { store.Close(); }
        }
    }

    public static class Validation
    {
        /// <summary>True when the text is digits only and its last digit is the Luhn check digit of the others.</summary>
        public static bool ValidateLuhnCheckDigit(string number)
        {
            if (string.IsNullOrEmpty(number) || !number.All(char.IsDigit)) return false;
            var sum = 0;
            for (var i = 0; i < number.Length; i++)
            {
                var d = number[number.Length - 1 - i] - '0';
                if (i % 2 == 1) { d *= 2; if (d > 9) d -= 9; }
                sum += d;
            }
            return sum % 10 == 0;
        }
    }
}

namespace Nehta.VendorLibrary.HI
{
    public enum HealthIdentifierStatus { verified, unverified, provisional }

    /// <summary>The message IDs of the last request and its response.</summary>
    public class SoapMessages
    {
        public string SoapRequestMessageId { get; internal set; }
        public string SoapResponseMessageId { get; internal set; }
    }

    /// <summary>One identity of the registry file.</summary>
    internal class Identity
    {
        public string Ihi, FamilyName, GivenName, Sex, Medicare, Irn, Dva;
        public DateTime DateOfBirth;
        public int Status, RecordStatus;
    }

    internal enum SearchKind { Basic, Medicare, Dva, Detailed }

    /// <summary>The identities a client answers from, and the matching rules of the four searches.</summary>
    internal class IdentityRegistry
    {
        public const string IhiQualifier = "http://ns.electronichealth.net.au/id/hi/ihi/1.0/";
        private readonly string _file;

        public IdentityRegistry(Uri endpoint)
        {
            _file = endpoint != null && endpoint.IsFile ? endpoint.LocalPath
                : Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "HIService", "registry.txt");
        }

        private List<Identity> Read()
        {
            if (!File.Exists(_file)) return new List<Identity>();
            // Lines with fewer than five fields are skipped. A date not in yyyy-MM-dd form, or a
            // status name that is not in the enum, throws from ParseExact or Enum.Parse and fails
            // the whole search.
            return File.ReadAllLines(_file).Where(l => l.Trim().Length > 0 && !l.TrimStart().StartsWith("#"))
                .Select(l => l.Split('|').Select(f => f.Trim()).ToArray()).Where(f => f.Length >= 5)
                .Select(f => new Identity
                {
                    Ihi = f[0], FamilyName = f[1], GivenName = f[2],
                    DateOfBirth = DateTime.ParseExact(f[3], "yyyy-MM-dd", CultureInfo.InvariantCulture), Sex = f[4].ToUpperInvariant(),
                    Medicare = f.Length > 5 ? f[5] : "", Irn = f.Length > 6 ? f[6] : "", Dva = f.Length > 7 ? f[7] : "",
                    Status = f.Length > 8 && f[8].Length > 0 ? (int)Enum.Parse(typeof(Single.IHIStatusType), f[8], true) : 0,
                    RecordStatus = f.Length > 9 && f[9].Length > 0 ? (int)Enum.Parse(typeof(Single.IHIRecordStatusType), f[9], true) : 0
                }).ToList();
        }

        private static string Plain(string qualified) => qualified == null ? "" : qualified.Substring(qualified.LastIndexOf('/') + 1).Trim();
        private static bool Same(string a, string b) => string.Equals((a ?? "").Trim(), (b ?? "").Trim(), StringComparison.OrdinalIgnoreCase);

        /// <summary>The fields the search lacks, as the service's fault message, or null.</summary>
        public static string Missing(SearchKind kind, string ihi, string medicare, string dva, DateTime dob, string family)
        {
            if (string.IsNullOrWhiteSpace(family)) return "familyName is required.";
            if (dob == DateTime.MinValue) return "dateOfBirth is required.";
            if (kind == SearchKind.Basic && string.IsNullOrWhiteSpace(ihi)) return "ihiNumber is required for a basic search.";
            if (kind == SearchKind.Medicare && string.IsNullOrWhiteSpace(medicare)) return "medicareCardNumber is required for a Medicare search.";
            if (kind == SearchKind.Dva && string.IsNullOrWhiteSpace(dva)) return "dvaFileNumber is required for a DVA search.";
            return null;
        }

        /// <summary>The identities the search matches: demographics always, plus the number the search is by.</summary>
        public List<Identity> Find(SearchKind kind, string ihi, string medicare, string irn, string dva, DateTime dob, string sex, string family, string given) =>
            Read().Where(i => Same(i.FamilyName, family) && (string.IsNullOrWhiteSpace(given) || Same(i.GivenName, given))
                && i.DateOfBirth.Date == dob.Date && Same(i.Sex, sex)
                && (kind != SearchKind.Basic || Plain(ihi) == i.Ihi)
                && (kind != SearchKind.Medicare || (Same(i.Medicare, medicare) && (string.IsNullOrWhiteSpace(irn) || Same(i.Irn, irn))))
                && (kind != SearchKind.Dva || Same(i.Dva, dva))).ToList();

        public static string Qualified(string requestIhi, Identity identity)
        {
            var q = string.IsNullOrEmpty(requestIhi) || !requestIhi.Contains("/") ? IhiQualifier : requestIhi.Substring(0, requestIhi.LastIndexOf('/') + 1);
            return q + identity.Ihi;
        }

        public static string NotFoundReason(int count) => count == 0
            ? "No IHI was found that matches the details given."
            : "More than one IHI matches the details given; please add more details.";
    }

    public class ConsumerSearchIHIClient
    {
        private readonly IdentityRegistry _registry;

        public ConsumerSearchIHIClient(Uri endpointUri, Single.ProductType product, Single.QualifiedId hpii, Single.QualifiedId hpio, X509Certificate2 signingCert, X509Certificate2 tlsCert)
        {
            if (hpio == null || string.IsNullOrEmpty(hpio.id)) throw new ArgumentException("The organisation's HPI-O is required.");
            // The product, HPI-I, signing certificate and TLS certificate arguments go unused. The
            // real client signs each request and connects over TLS with them, while this one only
            // reads the registry.
            _registry = new IdentityRegistry(endpointUri);
        }

        public SoapMessages SoapMessages { get; } = new SoapMessages();

        public Single.searchIHIResponse BasicSearch(Single.searchIHI request) => Search(SearchKind.Basic, request);
        public Single.searchIHIResponse BasicMedicareSearch(Single.searchIHI request) => Search(SearchKind.Medicare, request);
        public Single.searchIHIResponse BasicDvaSearch(Single.searchIHI request) => Search(SearchKind.Dva, request);
        public Single.searchIHIResponse DetailedSearch(Single.searchIHI request) => Search(SearchKind.Detailed, request);

        private Single.searchIHIResponse Search(SearchKind kind, Single.searchIHI r)
        {
            // Both IDs are new GUIDs on every call and no SOAP message is built or sent. The real
            // client's SoapMessages also keeps the request and response XML.
            SoapMessages.SoapRequestMessageId = "urn:uuid:" + Guid.NewGuid();
            SoapMessages.SoapResponseMessageId = "urn:uuid:" + Guid.NewGuid();
            var missing = IdentityRegistry.Missing(kind, r.ihiNumber, r.medicareCardNumber, r.dvaFileNumber, r.dateOfBirth, r.familyName);
            if (missing != null)
            {
                var detail = new Single.ServiceMessagesType
                {
                    highestSeverity = Single.SeverityType.Error,
                    serviceMessage = new[] { new Single.ServiceMessageType { code = "01000", severity = Single.SeverityType.Error, reason = missing } }
                };
                throw new FaultException<Single.ServiceMessagesType>(detail, missing);
            }
            // Every search rereads the registry file, so an edit to the file takes effect from the
            // next search, with no new client needed.
            var found = _registry.Find(kind, r.ihiNumber, r.medicareCardNumber, r.medicareIRN, r.dvaFileNumber, r.dateOfBirth, r.sex.ToString(), r.familyName, r.givenName);
            var result = new Single.searchIHIResult
            {
                familyName = r.familyName, givenName = r.givenName, dateOfBirth = r.dateOfBirth, sex = r.sex,
                medicareCardNumber = r.medicareCardNumber, medicareIRN = r.medicareIRN, dvaFileNumber = r.dvaFileNumber
            };
            if (found.Count == 1)
            {
                result.ihiNumber = IdentityRegistry.Qualified(r.ihiNumber, found[0]);
                // A registry line with empty or missing status columns gives 0 for both values,
                // the first member of each enum: Active and Verified.
                result.ihiStatus = (Single.IHIStatusType)found[0].Status;
                result.ihiRecordStatus = (Single.IHIRecordStatusType)found[0].RecordStatus;
            }
            else
            {
                result.serviceMessages = new Single.ServiceMessagesType
                {
                    highestSeverity = Single.SeverityType.Error,
                    serviceMessage = new[] { new Single.ServiceMessageType { code = "01439", severity = Single.SeverityType.Error, reason = IdentityRegistry.NotFoundReason(found.Count) } }
                };
            }
            return new Single.searchIHIResponse { searchIHIResult = result };
        }
    }

    public class ConsumerSearchIHIBatchSyncClient
    {
        private readonly IdentityRegistry _registry;

        public ConsumerSearchIHIBatchSyncClient(Uri endpointUri, Batch.ProductType product, Batch.QualifiedId hpii, Batch.QualifiedId hpio, X509Certificate2 signingCert, X509Certificate2 tlsCert)
        {
            if (hpio == null || string.IsNullOrEmpty(hpio.id)) throw new ArgumentException("The organisation's HPI-O is required.");
            _registry = new IdentityRegistry(endpointUri);
        }

        public SoapMessages SoapMessages { get; } = new SoapMessages();

        /// <summary>Answers each search of the batch as its single search would, under its request identifier.</summary>
        public Batch.searchIHIBatchResponse SearchIHIBatchSync(List<Batch.SearchIHIRequestType> requests)
        {
            // As in the single search, these IDs are fresh GUIDs and nothing goes over the wire.
            SoapMessages.SoapRequestMessageId = "urn:uuid:" + Guid.NewGuid();
            SoapMessages.SoapResponseMessageId = "urn:uuid:" + Guid.NewGuid();
            if (requests == null || requests.Count == 0)
            {
                var detail = new Batch.ServiceMessagesType
                {
                    highestSeverity = Batch.SeverityType.Error,
                    serviceMessage = new[] { new Batch.ServiceMessageType { code = "01000", severity = Batch.SeverityType.Error, reason = "The batch holds no search." } }
                };
                throw new FaultException<Batch.ServiceMessagesType>(detail, "The batch holds no search.");
            }
            var results = new List<Batch.SearchIHIResultType>();
            foreach (var request in requests)
            {
                var r = request.searchIHI;
                var kind = (SearchKind)(int)request.operation;
                var result = new Batch.searchIHIResult
                {
                    familyName = r.familyName, givenName = r.givenName, dateOfBirth = r.dateOfBirth, sex = r.sex,
                    medicareCardNumber = r.medicareCardNumber, medicareIRN = r.medicareIRN, dvaFileNumber = r.dvaFileNumber
                };
                var missing = IdentityRegistry.Missing(kind, r.ihiNumber, r.medicareCardNumber, r.dvaFileNumber, r.dateOfBirth, r.familyName);
                var found = missing == null ? _registry.Find(kind, r.ihiNumber, r.medicareCardNumber, r.medicareIRN, r.dvaFileNumber, r.dateOfBirth, r.sex.ToString(), r.familyName, r.givenName) : new List<Identity>();
                if (found.Count == 1)
                {
                    result.ihiNumber = IdentityRegistry.Qualified(r.ihiNumber, found[0]);
                    result.ihiStatus = (Batch.IHIStatusType)found[0].Status;
                    result.ihiRecordStatus = (Batch.IHIRecordStatusType)found[0].RecordStatus;
                }
                else
                {
                    result.serviceMessages = new Batch.ServiceMessagesType
                    {
                        highestSeverity = Batch.SeverityType.Error,
                        serviceMessage = new[] { new Batch.ServiceMessageType { code = missing == null ? "01439" : "01000", severity = Batch.SeverityType.Error, reason = missing ?? IdentityRegistry.NotFoundReason(found.Count) } }
                    };
                }
                results.Add(new Batch.SearchIHIResultType { requestIdentifier = request.requestIdentifier, searchIHIResult = result });
            }
            return new Batch.searchIHIBatchResponse { batchIdentifier = Guid.NewGuid().ToString(), searchIHIBatchResult = results.ToArray() };
        }
    }

    /// <summary>Adds one search of each kind to a batch.</summary>
    public static class ConsumerSearchIHIBatchSyncExtensions
    {
        private static void Add(List<Batch.SearchIHIRequestType> searches, string requestIdentifier, Batch.searchIHI request, Batch.SearchOperation operation) =>
            searches.Add(new Batch.SearchIHIRequestType { requestIdentifier = requestIdentifier, operation = operation, searchIHI = request });

        public static void AddBasicSearch(this List<Batch.SearchIHIRequestType> searches, string requestIdentifier, Batch.searchIHI request) => Add(searches, requestIdentifier, request, Batch.SearchOperation.basicSearch);
        public static void AddBasicMedicareSearch(this List<Batch.SearchIHIRequestType> searches, string requestIdentifier, Batch.searchIHI request) => Add(searches, requestIdentifier, request, Batch.SearchOperation.basicMedicareSearch);
        public static void AddBasicDvaSearch(this List<Batch.SearchIHIRequestType> searches, string requestIdentifier, Batch.searchIHI request) => Add(searches, requestIdentifier, request, Batch.SearchOperation.basicDvaSearch);
        public static void AddDetailedSearch(this List<Batch.SearchIHIRequestType> searches, string requestIdentifier, Batch.searchIHI request) => Add(searches, requestIdentifier, request, Batch.SearchOperation.detailedSearch);
    }
}

// Stand-in for MYOB.AccountRight.SDK, the client of the MYOB AccountRight API (a local or
// cloud accounting server that can't be had here). Company files are folders under
// MYOB/ in the user's application-data folder (or under the folder the ApiConfiguration's
// file: URI names). Each holds accounts.txt (DisplayID|Name|IsHeader|IsBank) and
// taxcodes.txt (Code|Description|Rate) that the account and tax-code lists answer from, and
// sent.xml that keeps every record inserted through a service (customers, items, invoices,
// payments); financialyear.txt (e.g. 2025) names the financial year the file records.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Xml.Linq;
using System.Xml.Serialization;
using MYOB.AccountRight.SDK.Contracts;

namespace MYOB.AccountRight.SDK
{
    /// <summary>The API could not be reached or refused the call.</summary>
    public class ApiCommunicationException : Exception
    {
        public ApiCommunicationException(string message) : base(message) { }
        public ApiCommunicationException(string message, Exception inner) : base(message, inner) { }
    }

    public interface IApiConfiguration { string ApiBaseUrl { get; } }

    public class ApiConfiguration : IApiConfiguration
    {
        public ApiConfiguration(string apiBaseUrl) { ApiBaseUrl = apiBaseUrl; }
        public string ApiBaseUrl { get; }

        /// <summary>The folder that holds the company files.</summary>
        internal string Folder
        {
            get
            {
                if (Uri.TryCreate(ApiBaseUrl, UriKind.Absolute, out var uri) && uri.IsFile) return uri.LocalPath;
                return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "MYOB");
            }
        }
    }

    public interface ICompanyFileCredentials { string Username { get; } string Password { get; } }

    public class CompanyFileCredentials : ICompanyFileCredentials
    {
        public CompanyFileCredentials(string username, string password) { Username = username; Password = password; }
        public string Username { get; }
        public string Password { get; }
    }
}

namespace MYOB.AccountRight.SDK.Contracts
{
    public class CompanyFile
    {
        public Guid Id { get; set; }
        public string Name { get; set; }
        public string LibraryPath { get; set; }
        public Uri Uri { get; set; }
        /// <summary>The year (ending 30 June) the company file records: financialyear.txt, else the one today falls in.</summary>
        public int CurrentFinancialYear { get; set; }
    }

    public class PagedCollection<T>
    {
        public T[] Items { get; set; } = new T[0];
        public long Count { get; set; }
        public Uri NextPageLink { get; set; }
    }

    public abstract class BaseEntity
    {
        public Guid UID { get; set; }
        [System.Xml.Serialization.XmlIgnore] public Uri URI { get; set; }
    }
}

namespace MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger
{
    public class AccountBankingDetails
    {
        public string BSBNumber { get; set; }
        public string BankAccountNumber { get; set; }
        public string BankAccountName { get; set; }
    }

    public class Account : BaseEntity
    {
        public string DisplayID { get; set; }
        public string Name { get; set; }
        public bool IsHeader { get; set; }
        /// <summary>Set for bank accounts only.</summary>
        public AccountBankingDetails BankingDetails { get; set; }
    }

    public class TaxCode : BaseEntity
    {
        public string Code { get; set; }
        public string Description { get; set; }
        public decimal Rate { get; set; }
    }
}

namespace MYOB.AccountRight.SDK.Services
{
    using MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger;

    /// <summary>The company files the server holds: the folders under its store.</summary>
    public class CompanyFileService
    {
        private readonly ApiConfiguration _configuration;
        public CompanyFileService(IApiConfiguration configuration) { _configuration = (ApiConfiguration)configuration; }

        public CompanyFile[] GetRange()
        {
            if (!Directory.Exists(_configuration.Folder)) throw new ApiCommunicationException("The AccountRight API at " + _configuration.ApiBaseUrl + " can't be reached.");
            return Directory.GetDirectories(_configuration.Folder).OrderBy(d => d).Select(d => new CompanyFile
            {
                Id = Store.IdOf(d), Name = Path.GetFileName(d), LibraryPath = d, Uri = new Uri(d),
                CurrentFinancialYear = File.Exists(Path.Combine(d, "financialyear.txt")) ? int.Parse(File.ReadAllText(Path.Combine(d, "financialyear.txt")).Trim(), CultureInfo.InvariantCulture)
                    : (DateTime.Today.Month >= 7 ? DateTime.Today.Year + 1 : DateTime.Today.Year)
            }).ToArray();
        }
    }

    /// <summary>Reads a company file's records; a wrong login is refused as the API does.</summary>
    public abstract class ReadableService<T> where T : BaseEntity
    {
        protected ReadableService(IApiConfiguration configuration) { }

        /// <summary>
        /// The queryString is ignored, and every record comes back in one page with no
        /// NextPageLink. The AccountRight API applies the OData query the string carries (such as
        /// $filter and $top) and pages its results.
        /// </summary>
        public PagedCollection<T> GetRange(CompanyFile cf, string queryString, ICompanyFileCredentials credentials)
        {
            var items = Read(Store.Open(cf, credentials)).ToArray();
            return new PagedCollection<T> { Items = items, Count = items.Length };
        }

        public T Get(CompanyFile cf, Guid uid, ICompanyFileCredentials credentials) =>
            Read(Store.Open(cf, credentials)).FirstOrDefault(i => i.UID == uid) ?? throw new ApiCommunicationException("No record " + uid + " in " + cf.Name);

        protected abstract IEnumerable<T> Read(string folder);
    }

    /// <summary>Also keeps what is inserted: each record is appended to the company file's sent.xml.</summary>
    public class MutableService<T> : ReadableService<T> where T : BaseEntity
    {
        public MutableService(IApiConfiguration configuration) : base(configuration) { }

        /// <summary>
        /// Nothing in the record is checked before it is appended to sent.xml, whereas the API
        /// validates a record and refuses one it cannot accept.
        /// </summary>
        public void Insert(CompanyFile cf, T entity, ICompanyFileCredentials credentials)
        {
            var folder = Store.Open(cf, credentials);
            if (entity.UID == Guid.Empty) entity.UID = Guid.NewGuid();
            var file = Path.Combine(folder, "sent.xml");
            var root = File.Exists(file) ? XElement.Load(file) : new XElement("sent");
            var doc = new XDocument();
            using (var w = doc.CreateWriter()) new XmlSerializer(typeof(T)).Serialize(w, entity);
            root.Add(doc.Root);
            root.Save(file);
        }

        protected override IEnumerable<T> Read(string folder)
        {
            var file = Path.Combine(folder, "sent.xml");
            if (!File.Exists(file)) return Enumerable.Empty<T>();
            var serializer = new XmlSerializer(typeof(T));
            return XElement.Load(file).Elements(typeof(T).Name).Select(e => (T)serializer.Deserialize(e.CreateReader())).ToList();
        }
    }

    internal static class Store
    {
        internal static Guid IdOf(string folder)
        {
            var bytes = System.Security.Cryptography.MD5.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(Path.GetFullPath(folder).ToLowerInvariant()));
            return new Guid(bytes);
        }

        /// <summary>The company file's folder; refused when it is missing or the login is blank.</summary>
        internal static string Open(CompanyFile cf, ICompanyFileCredentials credentials)
        {
            if (cf == null || string.IsNullOrEmpty(cf.LibraryPath) || !Directory.Exists(cf.LibraryPath))
                throw new ApiCommunicationException("The company file can't be found.");
            // Only the user name is checked, and any non-empty one passes. The password is never
            // compared, while the API checks both against the company file's users.
            if (credentials == null || string.IsNullOrEmpty(credentials.Username))
                throw new ApiCommunicationException("Access to the company file was denied (401): a user name is required.");
            return cf.LibraryPath;
        }

        internal static IEnumerable<string[]> Lines(string folder, string name)
        {
            var file = Path.Combine(folder, name);
            if (!File.Exists(file)) return Enumerable.Empty<string[]>();
            return File.ReadAllLines(file).Where(l => l.Trim().Length > 0 && !l.StartsWith("#")).Select(l => l.Split('|').Select(f => f.Trim()).ToArray());
        }

        internal static Guid Uid(string folder, string key) => IdOf(Path.Combine(folder, key));
    }
}

namespace MYOB.AccountRight.SDK.Services.GeneralLedger
{
    using MYOB.AccountRight.SDK.Contracts.Version2.GeneralLedger;

    public class AccountService : ReadableService<Account>
    {
        public AccountService(IApiConfiguration configuration) : base(configuration) { }

        protected override IEnumerable<Account> Read(string folder) =>
            Store.Lines(folder, "accounts.txt").Select(f => new Account
            {
                UID = Store.Uid(folder, "account:" + f[0]), DisplayID = f[0], Name = f.Length > 1 ? f[1] : "",
                IsHeader = f.Length > 2 && bool.TryParse(f[2], out var h) && h,
                BankingDetails = f.Length > 3 && bool.TryParse(f[3], out var b) && b ? new AccountBankingDetails { BankAccountName = f[1] } : null
            }).ToList();
    }

    public class TaxCodeService : ReadableService<TaxCode>
    {
        public TaxCodeService(IApiConfiguration configuration) : base(configuration) { }

        protected override IEnumerable<TaxCode> Read(string folder) =>
            Store.Lines(folder, "taxcodes.txt").Select(f => new TaxCode
            {
                UID = Store.Uid(folder, "taxcode:" + f[0]), Code = f[0], Description = f.Length > 1 ? f[1] : "",
                Rate = f.Length > 2 ? decimal.Parse(f[2], CultureInfo.InvariantCulture) : 0
            }).ToList();
    }
}

namespace MYOB.AccountRight.SDK.Contracts.Version2.Contact
{
    public class Customer : BaseEntity
    {
        public string DisplayID { get; set; }
        public string LastName { get; set; }
        public string FirstName { get; set; }
        public bool IsIndividual { get; set; }
        public string Phone { get; set; }
        public string Email { get; set; }
        public string Address { get; set; }
    }
}

namespace MYOB.AccountRight.SDK.Contracts.Version2.Inventory
{
    public class Item : BaseEntity
    {
        public string Number { get; set; }
        public string Name { get; set; }
        public decimal SellingPrice { get; set; }
        public string TaxCode { get; set; }
        public string IncomeAccountDisplayID { get; set; }
    }
}

namespace MYOB.AccountRight.SDK.Contracts.Version2.Sale
{
    public class ItemInvoiceLine
    {
        public string ItemNumber { get; set; }
        public string Description { get; set; }
        public decimal ShipQuantity { get; set; }
        public decimal UnitPrice { get; set; }
        public decimal Total { get; set; }
        public string TaxCode { get; set; }
    }

    public class ItemInvoice : BaseEntity
    {
        public string Number { get; set; }
        public DateTime Date { get; set; }
        public string CustomerDisplayID { get; set; }
        public string SalespersonName { get; set; }
        public System.Collections.Generic.List<ItemInvoiceLine> Lines { get; set; } = new System.Collections.Generic.List<ItemInvoiceLine>();
    }

    public class CustomerPayment : BaseEntity
    {
        public string CustomerDisplayID { get; set; }
        public DateTime Date { get; set; }
        public decimal AmountReceived { get; set; }
        public string DepositAccountDisplayID { get; set; }
        public string PaymentMethod { get; set; }
        public string InvoiceNumber { get; set; }
        public string Memo { get; set; }
    }
}

namespace MYOB.AccountRight.SDK.Services.Contact
{
    public class CustomerService : MutableService<Contracts.Version2.Contact.Customer>
    {
        public CustomerService(IApiConfiguration configuration) : base(configuration) { }
    }
}

namespace MYOB.AccountRight.SDK.Services.Inventory
{
    public class ItemService : MutableService<Contracts.Version2.Inventory.Item>
    {
        public ItemService(IApiConfiguration configuration) : base(configuration) { }
    }
}

namespace MYOB.AccountRight.SDK.Services.Sale
{
    public class ItemInvoiceService : MutableService<Contracts.Version2.Sale.ItemInvoice>
    {
        public ItemInvoiceService(IApiConfiguration configuration) : base(configuration) { }
    }

    public class CustomerPaymentService : MutableService<Contracts.Version2.Sale.CustomerPayment>
    {
        public CustomerPaymentService(IApiConfiguration configuration) : base(configuration) { }
    }
}

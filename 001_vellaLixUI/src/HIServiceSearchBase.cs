/*
 * Looks up individual health identifiers through the IHI consumer search web service, one person
 * at a time or in queued batches, and records exchanges in XPO audit and error tables. The
 * single-search classes share HIServiceSearchBase. It turns settings and a certificate thumbprint
 * into qualified ids and a product description, builds the demographic request, and sends it
 * through NehtaIHIClientAuditDecorator. That wrapper forwards the call and writes an
 * HIServiceAuditLog row on success. On a service fault it writes an HIServiceErrorLog row and then
 * throws. HIServiceSearchBatch instead queues requests, splits them into chunks of a configured
 * size, sends them chunk by chunk and stores the results for lookup by Guid.
 */
using System;
using System.ServiceModel;
using System.Xml.Serialization;
using System.Security.Cryptography.X509Certificates;
using System.Collections.Generic;
using nehta.mcaR3.ConsumerSearchIHI;
using Nehta.VendorLibrary.HI;
using Nehta.VendorLibrary.Common;
using vellaLix.Data;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.DXErrorProvider;
using DevExpress.XtraEditors.ViewInfo;
using DevExpress.Xpo;
using DevExpress.XtraGrid.Columns;


namespace vellaLix.UI
{
    /// <summary>
    /// Wraps ConsumerSearchIHIClient so that a completed search leaves an audit row and a service
    /// fault leaves an error row. The HPII, HPIO and operator id given at construction are copied
    /// into every audit row.
    /// </summary>
    class NehtaIHIClientAuditDecorator
    {
        // member declarations
        private ConsumerSearchIHIClient _searchClient;
        /// <summary>
        /// Held only so their id values can be written into each audit row.
        /// </summary>
        QualifiedId _hpio;
        QualifiedId _hpii;
        string _userNameDetails;
        string _operatorId;

        public NehtaIHIClientAuditDecorator(Uri endpointUri, nehta.mcaR3.ConsumerSearchIHI.ProductType product, nehta.mcaR3.ConsumerSearchIHI.QualifiedId hpii, nehta.mcaR3.ConsumerSearchIHI.QualifiedId hpio, string operatorId, X509Certificate2 signingCert, X509Certificate2 tlsCert)
        {
            _hpio = hpio;
            _hpii = hpii;
            _operatorId = operatorId;

            // The client is built once and reused for every call. Its SoapMessages are read after
            // each call, so the logged message ids belong to the latest exchange.
            _searchClient = new ConsumerSearchIHIClient(endpointUri, product, hpii, hpio, signingCert, tlsCert);
        }

        public nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse BasicMedicareSearch(nehta.mcaR3.ConsumerSearchIHI.searchIHI request, Guid clientGuid)
        {
            try
            {
                // The service call runs first, and HandleResponse runs only if that call returned
                // without throwing. Only faults carrying ServiceMessagesType detail are caught
                // here; any other exception passes out unlogged.
                return HandleResponse(request, this._searchClient.BasicMedicareSearch(request), clientGuid);
            }
            catch (FaultException<nehta.mcaR3.ConsumerSearchIHI.ServiceMessagesType> fex)
            {
                // HandleError logs the fault and then throws a plain Exception carrying the
                // fault's reason, so callers see that exception rather than the fault itself.
                HandleError(fex);
                return null;
            }
        }

        public nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse BasicDVASearch(nehta.mcaR3.ConsumerSearchIHI.searchIHI request, Guid clientGuid)
        {
            try
            {
                // Same pattern as BasicMedicareSearch, but calls the client's DVA search.
                return HandleResponse(request, this._searchClient.BasicDvaSearch(request), clientGuid);
            }
            catch (FaultException<nehta.mcaR3.ConsumerSearchIHI.ServiceMessagesType> fex)
            {
                HandleError(fex);
                return null;
            }
        }

        public nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse BasicSearch(nehta.mcaR3.ConsumerSearchIHI.searchIHI request, Guid clientGuid)
        {
            try
            {
                return HandleResponse(request, this._searchClient.BasicSearch(request), clientGuid);
            }
            catch (FaultException<nehta.mcaR3.ConsumerSearchIHI.ServiceMessagesType> fex)
            {
                HandleError(fex);
                return null;
            }
        }
        
        public nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse DetailedSearch(nehta.mcaR3.ConsumerSearchIHI.searchIHI request, Guid clientGuid)
        {
            try
            {
                // The detailed search sends only demographics. Audit and fault handling match the
                // other three methods.
                return HandleResponse(request, this._searchClient.DetailedSearch(request), clientGuid);
            }
            catch (FaultException<nehta.mcaR3.ConsumerSearchIHI.ServiceMessagesType> fex)
            {
                HandleError(fex);
                return null;
            }
        }
        
        /// <summary>
        /// Writes one HIServiceAuditLog row per successful call and returns the response unchanged.
        /// The row holds the client Guid and the returned ihiNumber, which is null when nothing
        /// matched. It also holds the operator, HPII and HPIO ids, a fixed operation name and
        /// version, local time, and the request and response message ids.
        /// </summary>
        private nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse HandleResponse(nehta.mcaR3.ConsumerSearchIHI.searchIHI request, nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse response, Guid clientGuid)
        {
            // A new XPO Session is created for each row, and the row is saved through it straight
            // away.
            Session session = new Session();
            new HIServiceAuditLog(session)
            {
                ClientGUID = clientGuid,
                HealthIdentifier = response.searchIHIResult.ihiNumber,
                Operator_ = _operatorId,
                HPII = _hpii.id,
                HPIO = _hpio.id,
                Operation = "ConsumerSearchIHI",
                Version = "3.0",
                Timestamp = DateTime.Now,
                ReceivedMessageID = _searchClient.SoapMessages.SoapResponseMessageId,
                SentMessageID = _searchClient.SoapMessages.SoapRequestMessageId
            }.Save();

            return response;
        }

        /// <summary>
        /// Turns a service fault into an HIServiceErrorLog row, then throws. Only the first service
        /// message in the fault detail is recorded and used for the thrown message; any further
        /// messages are ignored.
        /// </summary>
        private void HandleError(FaultException<nehta.mcaR3.ConsumerSearchIHI.ServiceMessagesType> fex)
        {
            Session session = new Session();
            HIServiceErrorLog errorLog = new HIServiceErrorLog(session);
            nehta.mcaR3.ConsumerSearchIHI.ServiceMessageType message = fex.Detail.serviceMessage[0];
            
			errorLog.Number = message.code;
			errorLog.Message = message.reason;

            // Long reasons are cut to 500 characters: a 620-character reason is stored as its
            // first 500. A reason of exactly 500 passes through Substring unchanged.
            if (errorLog.Message.Length >= 500)
			{
				errorLog.Message = errorLog.Message.Substring(0, 500);
			}

            errorLog.Timestamp = DateTime.Now;
            errorLog.ReceivedMessageID = _searchClient.SoapMessages.SoapResponseMessageId;
            errorLog.SentMessageID = _searchClient.SoapMessages.SoapRequestMessageId;
            errorLog.Save();

            errorLog = null;

	        // The new Exception carries only the reason text. The fault code is kept only in the
	        // log row.
	        throw new Exception(message.reason);
        }
    }

	#region "HealthIdentifierSearch"

	/// <summary>
	/// Searches by DVA file number. The shorter ExecuteSearch overload leaves out the first name by
	/// passing null.
	/// </summary>
	class HIServiceDVASearch : HIServiceSearchBase
	{
		public HIServiceDVASearch(string certificateThumbprint, string hpio, string hpii, string operatorId, IHIServiceSettings settings)
			: base(certificateThumbprint, hpio, hpii, operatorId, settings) {}
			
		public IndividualHealthIdentifier ExecuteSearch(Guid clientGuid, string firstName, string lastName, DateTime dob, string sex, string dvaFileNumber)
		{
            return DoSearch(clientGuid, firstName, lastName, dob, sex, dvaFileNumber);
		}
		

		public IndividualHealthIdentifier ExecuteSearch(Guid clientGuid, string lastName, DateTime dob, string sex, string dvaFileNumber)
        {
            return DoSearch(clientGuid, null, lastName, dob, sex, dvaFileNumber);
        }
		
		/// <summary>
		/// Builds the base demographic request, adds the DVA file number and sends it. Returns null
		/// when the service reports no ihiNumber. Any failure, including a logged service fault or
		/// an unparseable sex, comes out wrapped as "Could not perform DVA search" with the
		/// original as the inner exception.
		/// </summary>
		private IndividualHealthIdentifier DoSearch(Guid clientGuid, string firstName, string lastName, DateTime dob, string sex, string dvaFileNumber)
		{
			IndividualHealthIdentifier result = null;
			try
			{
				searchIHI request = this.CreateNewRequest(firstName, lastName, dob, sex);
				request.dvaFileNumber = dvaFileNumber;
				
				nehta.mcaR3.ConsumerSearchIHI.searchIHIResult sr = HIClient.BasicDVASearch(request, clientGuid).searchIHIResult;
				
				if (sr.ihiNumber != null)
                {
					// The status and record status enums are stored as their integer values.
					result = new IndividualHealthIdentifier(sr.ihiNumber, (int)sr.ihiStatus, (int)sr.ihiRecordStatus);
                }
				
			}
			catch (Exception ex)
			{
				throw new Exception("Could not perform DVA search", ex);
            }
			
			return result;
		}
    }

    /// <summary>
    /// Searches by Medicare card number and an optional IRN. As with DVA, the shorter overload
    /// passes null for the first name.
    /// </summary>
    class HIServiceMedicareSearch : HIServiceSearchBase
    {
		
        public HIServiceMedicareSearch(string certificateThumbprint, string hpio, string hpii, string operatorId, IHIServiceSettings settings) 
			: base(certificateThumbprint, hpio, hpii, operatorId, settings) {}

		public IndividualHealthIdentifier ExecuteSearch(Guid clientGuid, string firstName, string lastName, DateTime dob, string sex, long medicareNumber, int medicareIRN)
		{
            return DoSearch(clientGuid, firstName, lastName, dob, sex, medicareNumber, medicareIRN);
		}
		
		public IndividualHealthIdentifier ExecuteSearch(Guid clientGuid, string lastName, DateTime dob, string sex, long medicareNumber, int medicareIRN)
		{
			return DoSearch(clientGuid, null, lastName, dob, sex, medicareNumber, medicareIRN);
		}
		
		private IndividualHealthIdentifier DoSearch(Guid clientGuid, string firstName, string lastName, DateTime dob, string sex, long medicareNumber, int medicareIRN)
		{
			IndividualHealthIdentifier result = null;
			try
			{
                searchIHI request = this.CreateNewRequest(firstName, lastName, dob, sex);
				// The number travels as text, so 1234567890 is sent as "1234567890". A long cannot
				// keep leading zeros.
				request.medicareCardNumber = medicareNumber.ToString();
				
                // An IRN of 0 or less leaves medicareIRN unset, so 0 means no IRN is sent; an IRN
                // of 3 is sent as "3".
                if (medicareIRN > 0)
                {
                    request.medicareIRN = medicareIRN.ToString();
                }
				
				nehta.mcaR3.ConsumerSearchIHI.searchIHIResult sr = HIClient.BasicMedicareSearch(request, clientGuid).searchIHIResult;
				
				if (sr.ihiNumber != null)
                {
					result = new IndividualHealthIdentifier(sr.ihiNumber, (int)sr.ihiStatus, (int)sr.ihiRecordStatus);
                }
				
			}
			catch (Exception ex)
			{
				throw new Exception("Could not perform Medicare search", ex);
			}
			
			return result;
		}
    }

    /// <summary>
    /// Searches on demographics alone. The request carries name, date of birth and sex, with no
    /// card or identifier number.
    /// </summary>
    class HIServiceDetailedSearch : HIServiceSearchBase
    {
		
        public HIServiceDetailedSearch(string certificateThumbprint, string hpio, string hpii, string operatorId, IHIServiceSettings settings) 
			: base(certificateThumbprint, hpio, hpii, operatorId, settings) {}

		public IndividualHealthIdentifier ExecuteSearch(Guid clientGuid, string firstName, string lastName, DateTime dob, string sex)
		{
			IndividualHealthIdentifier result = null;
			try
			{
                searchIHI request = this.CreateNewRequest(firstName, lastName, dob, sex);

                nehta.mcaR3.ConsumerSearchIHI.searchIHIResult sr = HIClient.DetailedSearch(request, clientGuid).searchIHIResult;

                if (sr.ihiNumber != null)
                {
					result = new IndividualHealthIdentifier(sr.ihiNumber, (int)sr.ihiStatus, (int)sr.ihiRecordStatus);
                }
				
			}
			catch (Exception ex)
			{
				throw new Exception("Could not perform detailed search", ex);
			}
			
			return result;
		}
    }

    /// <summary>
    /// Sends a known health identifier together with the demographics.
    /// </summary>
    class HIServiceBasicSearch : HIServiceSearchBase
    {
		public HIServiceBasicSearch(string certificateThumbprint, string hpio, string hpii, string operatorId, IHIServiceSettings settings) 
			: base(certificateThumbprint, hpio, hpii, operatorId, settings) {}

		public IndividualHealthIdentifier ExecuteSearch(Guid clientGuid, string firstName, string lastName, DateTime dob, string sex, string healthIdentifier)
		{
			IndividualHealthIdentifier result = null;
			try
			{
                searchIHI request = this.CreateNewRequest(firstName, lastName, dob, sex);
				// The identifier is prefixed with the qualifier from settings before it is sent.
				request.ihiNumber = this.GetQualifiedHealthIdentifier(healthIdentifier);
				
				nehta.mcaR3.ConsumerSearchIHI.searchIHIResult sr = HIClient.BasicSearch(request, clientGuid).searchIHIResult;
				
				if (sr.ihiNumber != null)
                {
                    result = new IndividualHealthIdentifier(sr.ihiNumber, (int)sr.ihiStatus, (int)sr.ihiRecordStatus);
                }
			}
			catch (Exception ex)
			{
				throw new Exception("Could not perform basic search", ex);
			}

			return result;
		}
    }

	/// <summary>
	/// Shared setup for the single-search classes. The constructor builds the qualified ids and
	/// product once and creates one audited client. Subclasses build requests with CreateNewRequest
	/// and send them through HIClient.
	/// </summary>
	class HIServiceSearchBase
	{
		private Uri _serviceAddress;
		
		private nehta.mcaR3.ConsumerSearchIHI.QualifiedId _vendor;
		private nehta.mcaR3.ConsumerSearchIHI.QualifiedId _individual;
		private nehta.mcaR3.ConsumerSearchIHI.QualifiedId _organisation;
		private string _healthIdentifierQualifier;
		
		private nehta.mcaR3.ConsumerSearchIHI.ProductType _product;
		private string _certificateThumbprint;

		private NehtaIHIClientAuditDecorator _HIClient;
		protected NehtaIHIClientAuditDecorator HIClient
        {
            get { return this._HIClient; }
            set { this._HIClient = value; }
        }

		public HIServiceSearchBase(string certificateThumbprint, string hpio, string hpii, string operatorId, IHIServiceSettings settings)
		{
            _certificateThumbprint = certificateThumbprint;

            this._serviceAddress = settings.ServiceAddress;
			// Qualifier settings are stored as strings via ToString, whatever their type in
			// settings.
			this._healthIdentifierQualifier = settings.HealthIdentifierQualifier.ToString();
			
			// The HPII goes into _individual and the HPIO into _organisation. They are passed on
			// in that order as the decorator's hpii and hpio arguments.
			this._individual = new nehta.mcaR3.ConsumerSearchIHI.QualifiedId();
			this._individual.id = hpii;
			this._individual.qualifier = settings.HPIIQualifier.ToString();

			this._organisation = new nehta.mcaR3.ConsumerSearchIHI.QualifiedId();
			this._organisation.id = hpio;
			this._organisation.qualifier = settings.HPIOQualifier.ToString();
			
			this._vendor = new nehta.mcaR3.ConsumerSearchIHI.QualifiedId();
			this._vendor.id = settings.VendorID;
			this._vendor.qualifier = settings.VendorQualifier.ToString();
			
			this._product = new nehta.mcaR3.ConsumerSearchIHI.ProductType();
			this._product.platform = settings.ProductPlatform;
			this._product.productName = settings.ProductName;
			this._product.productVersion = settings.ProductVersion;
			// The product embeds the vendor qualified id built just above.
			this._product.vendor = _vendor;

            // One certificate, looked up by thumbprint, is passed as both the signing certificate
            // and the TLS certificate.
            X509Certificate2 cert = MPCertificateUtil.GetCertificateByThumbprint(this._certificateThumbprint);

            X509Certificate2 certClient = cert;

            this.HIClient = new NehtaIHIClientAuditDecorator(this._serviceAddress, this._product, this._individual, this._organisation, operatorId, certClient, cert);
        }

		protected nehta.mcaR3.ConsumerSearchIHI.searchIHI CreateNewRequest(string firstName, string lastName, DateTime dob, string sex)
        {
            try
            {
                nehta.mcaR3.ConsumerSearchIHI.searchIHI request = new nehta.mcaR3.ConsumerSearchIHI.searchIHI();
                request.dateOfBirth = dob;
                // The given name is optional here: null or empty leaves it unset, which the
                // shorter ExecuteSearch overloads rely on.
                if (!string.IsNullOrEmpty(firstName))
                {
                    request.givenName = HIServiceHelper.FormatName(firstName);
                }
                request.familyName = HIServiceHelper.FormatName(lastName);
                // Sex is upper-cased and then parsed by SexType member name, so "m" is parsed as
                // "M". A null sex, or a value that matches no member, throws and is wrapped below.
                request.sex = (nehta.mcaR3.ConsumerSearchIHI.SexType)Enum.Parse(typeof(nehta.mcaR3.ConsumerSearchIHI.SexType), sex.ToUpper());
                return request;
            }
            catch (Exception ex)
            {
                throw new Exception("Could not create new IHI request", ex);
            }
		}

		protected string GetQualifiedHealthIdentifier(string healthIdentifier)
        {
            // Plain concatenation with no separator: qualifier "Q" and identifier "123" give
            // "Q123".
            return _healthIdentifierQualifier + healthIdentifier;
        }
	}
	#endregion "HealthIdentifierSearch"	
	
	#region "Batch search"

	/// <summary>
	/// Queues searches of several kinds, then sends them in chunks of at most MaxRequestsBatchSync
	/// through the batch client. Call the Add methods first, then ExecuteSearch, then
	/// GetSearchResult with each Guid an Add method returned. Results accumulate across runs, while
	/// the queue is emptied after each run.
	/// </summary>
	class HIServiceSearchBatch
	{
		public delegate void ProgressUpdateEventHandler(int currentIndex, int totalCount);
		/// <summary>
		/// Raised once per chunk, before the chunk is sent, with a 1-based chunk index and the
		/// total chunk count.
		/// </summary>
		public event ProgressUpdateEventHandler ProgressUpdate;
		
		private Uri _serviceAddress;
		
		private nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId _vendor;
		private nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId _individual;
		private nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId _organisation;
		private string _healthIdentifierQualifier;
		
		private nehta.mcaR3.ConsumerSearchIHIBatchSync.ProductType _product;
		private string _certificateThumbprint;
		
		private List<nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIRequestType> _searches;
		/// <summary>
		/// Cache of _searches cut into chunks. Chunkify rebuilds it only while _chunksAreDirty is
		/// set.
		/// </summary>
		private List<List<nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIRequestType>> _searchChunks;
		private bool _chunksAreDirty;

		private Dictionary<Guid, HIServiceBatchResult> _searchResults;
		/// <summary>
		/// Maps each search Guid, as a string, to the caller's client Guid. The whole map is handed
		/// to the batch client with every chunk.
		/// </summary>
		private Dictionary<string, Guid> _clientRequests;

		private int _maxRequestsBatchSync;
		NehtaIHIBatchSyncClientAuditDecorator _HIClient;
		
		protected NehtaIHIBatchSyncClientAuditDecorator HIClient
        {
            get { return this._HIClient; }
            set { this._HIClient = value; }
        }

		public HIServiceSearchBatch(string certificateThumbprint, string hpio, string hpii, string operatorId, IHIServiceSettings settings)
        {
            _searchChunks = new List<List<nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIRequestType>>();
			_maxRequestsBatchSync = settings.MaxRequestsBatchSync;
			_certificateThumbprint = certificateThumbprint;
            this._serviceAddress = settings.ServiceAddress;
			this._healthIdentifierQualifier = settings.HealthIdentifierQualifier.ToString();
			
			this._individual = new nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId();
			this._individual.id = hpii;
			this._individual.qualifier = settings.HPIIQualifier.ToString();
			
			this._organisation = new nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId();
			this._organisation.id = hpio;
			this._organisation.qualifier = settings.HPIOQualifier.ToString();
			
			this._vendor = new nehta.mcaR3.ConsumerSearchIHIBatchSync.QualifiedId();
			this._vendor.id = settings.VendorID;
			this._vendor.qualifier = settings.VendorQualifier.ToString();
			
			this._product = new nehta.mcaR3.ConsumerSearchIHIBatchSync.ProductType();
			this._product.platform = settings.ProductPlatform;
			this._product.productName = settings.ProductName;
			this._product.productVersion = settings.ProductVersion;
			this._product.vendor = _vendor;

			// InitRequests must run before any Add method, because it creates the queue and the
			// client map.
			InitRequests();

            X509Certificate2 cert = MPCertificateUtil.GetCertificateByThumbprint(this._certificateThumbprint);

            X509Certificate2 certClient = cert;
            _searchResults = new Dictionary<Guid, HIServiceBatchResult>();

            this.HIClient = new NehtaIHIBatchSyncClientAuditDecorator(this._serviceAddress, this._product, this._individual, this._organisation, operatorId, certClient, cert);
        }

		public int Count
        {
            // The number of searches queued since construction or since the last ExecuteSearch.
            get { return this._searches.Count; }
        }
		
        public int ChunkCount
        {
            get
            {
                // Reading ChunkCount rebuilds the chunks if searches were added since the last
                // build.
                Chunkify();
                return this._searchChunks.Count;
            }
        }

		/// <summary>
		/// Each Add method follows the same steps: validate and build the base request, set any
		/// type-specific field, queue it under a fresh Guid, mark chunks dirty, and record the
		/// client Guid. The returned Guid is the key passed later to GetSearchResult.
		/// </summary>
		public Guid AddDetailedSearch(Guid clientGuid, string firstName, string lastName, DateTime dob, string sex)
		{
			try 
            {
                Guid searchGuid = Guid.NewGuid();
				
				// Create a new request with the demographics
				nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI request = CreateBaseRequest(firstName, lastName, dob, sex);
				
				// Add the request to the collection of searches
				ConsumerSearchIHIBatchSyncExtensions.AddDetailedSearch(_searches, searchGuid.ToString(), request);
				this._chunksAreDirty = true;
				
				// Dictionary.Add throws on a repeated key, and a fresh Guid per search keeps the
				// keys distinct.
				_clientRequests.Add(searchGuid.ToString(), clientGuid);

				return searchGuid;
			}
			catch (Exception ex)
			{
				throw new Exception("Could not add DVA search", ex);
			}
		}

        public Guid AddBasicSearch(Guid clientGuid, string firstName, string lastName, DateTime dob, string sex, string healthIdentifier)
		{
			try
			{
                Guid searchGuid = Guid.NewGuid();
				
				// Create a new request with the demographics
                nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI request = CreateBaseRequest(firstName, lastName, dob, sex);
				// The qualifier is joined directly here rather than through
				// GetQualifiedHealthIdentifier, giving the same plain concatenation.
				request.ihiNumber = this._healthIdentifierQualifier + healthIdentifier;
				
				// Add the request to the collection of searches
				ConsumerSearchIHIBatchSyncExtensions.AddBasicSearch(_searches, searchGuid.ToString(), request);
				this._chunksAreDirty = true;
				
				_clientRequests.Add(searchGuid.ToString(), clientGuid);
				
				return searchGuid;
			}
			catch (Exception ex)
			{
				throw new Exception("Could not add DVA search", ex);
            }
        }
		
        public Guid AddMedicareSearch(Guid clientGuid, string firstName, string lastName, DateTime dob, string sex, string medicareNumber, short medicareIRN)
		{
			try
			{
                Guid searchGuid = Guid.NewGuid();
				
				// Create a new request with the demographics
                nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI request = CreateBaseRequest(firstName, lastName, dob, sex);
				// Here the card number arrives as a string and is sent exactly as given. As in the
				// single search, an IRN of 0 or less is left out.
				request.medicareCardNumber = medicareNumber;
                if (medicareIRN > 0)
                {
                    request.medicareIRN = medicareIRN.ToString();
                }
				
				// Add the request to the collection of searches
				ConsumerSearchIHIBatchSyncExtensions.AddBasicMedicareSearch(_searches, searchGuid.ToString(), request);
				this._chunksAreDirty = true;
				
				_clientRequests.Add(searchGuid.ToString(), clientGuid);

				return searchGuid;

            }
			catch (Exception ex)
			{
				throw new Exception("Could not add DVA search", ex);
			}
		}
		
		public Guid AddDVASearch(Guid clientGuid, string firstName, string lastName, DateTime dob, string sex, string dvaNumber)
		{
			try
			{
                Guid searchGuid = Guid.NewGuid();
				
				// Create a new request with the demographics
                nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI request = CreateBaseRequest(firstName, lastName, dob, sex);
				request.dvaFileNumber = dvaNumber;
				
				// Add the request to the collection of searches
				ConsumerSearchIHIBatchSyncExtensions.AddBasicDvaSearch(_searches, searchGuid.ToString(), request);
				this._chunksAreDirty = true;
				
				_clientRequests.Add(searchGuid.ToString(), clientGuid);

				return searchGuid;
			}
			catch (Exception ex)
			{
				throw new Exception("Could not add DVA search", ex);
            }
        }

        /// <summary>
        /// Returns null when nothing is stored under searchId, for example before ExecuteSearch has
        /// run or when that search's chunk failed.
        /// </summary>
        public HIServiceBatchResult GetSearchResult(Guid searchId)
        {
            HIServiceBatchResult result = null;

            if (_searchResults.ContainsKey(searchId))
            {
                result = _searchResults[searchId];
            }

            return result;
        }

        private nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI CreateBaseRequest(string firstName, string lastName, DateTime dob, string sex)
        {
            try
            {
                // Validation runs first, so missing demographics fail before any formatting or
                // parsing.
                ValidateDemographicCriteria(firstName, lastName, dob, sex);

                // Sex is parsed by exact, case-sensitive member name with no upper-casing, unlike
                // CreateNewRequest, so a lower-case value fails unless SexType has a matching
                // lower-case member.
                return new nehta.mcaR3.ConsumerSearchIHIBatchSync.searchIHI()
                {
                    dateOfBirth = dob,
                    givenName = HIServiceHelper.FormatName(firstName),
                    familyName = HIServiceHelper.FormatName(lastName),
                    sex = (nehta.mcaR3.ConsumerSearchIHIBatchSync.SexType)Enum.Parse(typeof(nehta.mcaR3.ConsumerSearchIHIBatchSync.SexType), sex)
                };
            }
            catch (Exception ex)
            {
                // The wrapped message lists the demographics, with the birth date in the general
                // "g" format, so the rejected entry can be identified from the message.
                throw new Exception("Could not create base request using demographic information:  First name='" + firstName + "', Last name='" + lastName + "', DOB='" + dob.ToString("g") + "', Gender='" + sex + "'", ex);
            }
        }

        /// <summary>
        /// All four values are required in batch mode, including the first name. A null or empty
        /// string, or a DateTime.MinValue birth date, counts as missing. All fields are checked and
        /// one combined exception is thrown.
        /// </summary>
        private void ValidateDemographicCriteria(string firstName, string lastName, DateTime dob, string sex)
        {
            bool isValid = true;

            if (string.IsNullOrEmpty(firstName))
            {
                isValid = false;
            }

            if (string.IsNullOrEmpty(lastName))
            {
                isValid = false;
            }

            if (DateTime.Compare(dob, DateTime.MinValue) == 0)
            {
                isValid = false;
            }

            if (string.IsNullOrEmpty(sex))
            {
                isValid = false;
            }
			
            if (!isValid)
            {
                throw new Exception("The demographic critera was not valid");
            }
        }

        /// <summary>
        /// Splits _searches into consecutive chunks of at most _maxRequestsBatchSync, in queue
        /// order. With 25 searches and a maximum of 10: at i=0 it takes 10, at i=10 it takes 10,
        /// and at i=20 only 5 remain, not more than 10, so it takes 5. At i=30 the loop ends,
        /// giving chunks of 10, 10 and 5. GetRange copies each slice into a new list.
        /// </summary>
        private void Chunkify()
        {
            if (_chunksAreDirty)
            {
                this._searchChunks = new List<List<nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIRequestType>>();
                int i = 0;
                while (i < _searches.Count)
                {
                    // chop off requests in a 'chunk' size until there are none left
                    int chunkTakeCount;
                    if ((_searches.Count - i) > _maxRequestsBatchSync)
                    {
                        chunkTakeCount = _maxRequestsBatchSync;
                    }
                    else
                    {
                        chunkTakeCount = _searches.Count - i;
                    }
                    _searchChunks.Add(_searches.GetRange(i, chunkTakeCount));

                    i = i + _maxRequestsBatchSync;
                }
                _chunksAreDirty = false;
            }
		}
		
		/// <summary>
		/// Sends every chunk in order and stores each result under its ResultIdentifier. A failure
		/// in one chunk stops the run, but results from earlier chunks stay stored. The queue and
		/// client map are reset in finally whether or not the run succeeded.
		/// </summary>
		public void ExecuteSearch()
		{
			int chunkCounter = 0;
			try
			{
                Chunkify();
				
                // submit each 'chunk' of searches for processing
				foreach (List<nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIRequestType> searches in this._searchChunks)
				{
					chunkCounter += 1;
					
					// The handler is copied to a local so the null check and the call use the same
					// delegate.
					ProgressUpdateEventHandler handler = ProgressUpdate;
					if (handler != null)
					{
						handler(chunkCounter, this._searchChunks.Count);
					}
					
					// process the searches
					nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIResultType[] results = HIClient.SearchIHIBatchSync(searches, this._clientRequests).searchIHIBatchResult;
					
					// convert the raw results
					foreach (nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIResultType sr in results)
					{
						HIServiceBatchResult result = new HIServiceBatchResult(sr);
						// Dictionary.Add throws if a result with the same identifier is already
						// stored, which ends the run through the catch below.
						_searchResults.Add(result.ResultIdentifier, result);
						
					}
				}
			}
			catch (Exception ex)
			{
				throw new Exception("Could not perform basic batch search (sync).", ex);
			}
			finally
			{
			    this.InitRequests();
			}
		}

        /// <summary>
        /// Replaces the queue and client map with empty ones. Stored results and the chunk cache
        /// are left as they are.
        /// </summary>
        private void InitRequests()
        {
			_searches = new List<nehta.mcaR3.ConsumerSearchIHIBatchSync.SearchIHIRequestType>();
			_clientRequests = new Dictionary<string, Guid>();
        }
	}
	#endregion "Batch search"	

}

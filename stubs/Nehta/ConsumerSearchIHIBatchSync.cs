// Stand-in for the HI Service contract types (nehta.mcaR3.ConsumerSearchIHIBatchSync): the request, result and
// message types of the Healthcare Identifiers service's batch consumer search IHI operation.
using System;
using System.Collections.Generic;

namespace nehta.mcaR3.ConsumerSearchIHIBatchSync
{
    public class QualifiedId
    {
        public string id { get; set; }
        public string qualifier { get; set; }
    }

    public class ProductType
    {
        public string platform { get; set; }
        public string productName { get; set; }
        public string productVersion { get; set; }
        public QualifiedId vendor { get; set; }
    }

    public enum SexType { F, I, M, N }
    public enum IHIStatusType { Active, Deceased, Retired, Expired, Resolved, Removed, NotSpecified }
    public enum IHIRecordStatusType { Verified, Unverified, Provisional }
    public enum SeverityType { Informational, Warning, Error, Fatal }

    public class ServiceMessageType
    {
        public string code { get; set; }
        public SeverityType severity { get; set; }
        public string reason { get; set; }
        public string details { get; set; }
    }

    public class ServiceMessagesType
    {
        public SeverityType highestSeverity { get; set; }
        public ServiceMessageType[] serviceMessage { get; set; }
    }

    /// <summary>A search: the identity it looks for.</summary>
    public class searchIHI
    {
        /// <summary>
        /// Unlike the HI Service's request, this one has no Australian street, postal or
        /// international address fields.
        /// </summary>
        public string ihiNumber { get; set; }
        public string medicareCardNumber { get; set; }
        public string medicareIRN { get; set; }
        public string dvaFileNumber { get; set; }
        public DateTime dateOfBirth { get; set; }
        public SexType sex { get; set; }
        public string familyName { get; set; }
        public string givenName { get; set; }
    }

    /// <summary>The answer: the identity found, or service messages saying why none was.</summary>
    public class searchIHIResult
    {
        public string ihiNumber { get; set; }
        public IHIStatusType ihiStatus { get; set; }
        public IHIRecordStatusType ihiRecordStatus { get; set; }
        public string medicareCardNumber { get; set; }
        public string medicareIRN { get; set; }
        public string dvaFileNumber { get; set; }
        public DateTime dateOfBirth { get; set; }
        public SexType sex { get; set; }
        public string familyName { get; set; }
        public string givenName { get; set; }
        public ServiceMessagesType serviceMessages { get; set; }
    }

    /// <summary>
    /// The HI Service batch also offers address searches, which this enum leaves out, so a batch
    /// can only hold these four kinds.
    /// </summary>
    public enum SearchOperation { basicSearch, basicMedicareSearch, basicDvaSearch, detailedSearch }

    /// <summary>One search of a batch, named by the caller's request identifier.</summary>
    public class SearchIHIRequestType
    {
        public string requestIdentifier { get; set; }
        public SearchOperation operation { get; set; }
        public searchIHI searchIHI { get; set; }
    }

    public class SearchIHIResultType
    {
        public string requestIdentifier { get; set; }
        public searchIHIResult searchIHIResult { get; set; }
    }

    public class searchIHIBatchResponse
    {
        public string batchIdentifier { get; set; }
        public SearchIHIResultType[] searchIHIBatchResult { get; set; }
    }
}

// Stand-in for the HI Service contract types (nehta.mcaR3.ConsumerSearchIHI): the request, result and
// message types of the Healthcare Identifiers service's consumer search IHI operation.
using System;
using System.Collections.Generic;

namespace nehta.mcaR3.ConsumerSearchIHI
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
        /// This request has no address fields. The HI Service's search request can also carry an
        /// Australian street, Australian postal or international address, which cannot be given
        /// here.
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

    public class searchIHIResponse
    {
        public searchIHIResult searchIHIResult { get; set; }
    }
}

/*
 * Wraps one entry of a batch IHI search response for the UI. The constructor checks the first
 * service message to set the error state, builds an IndividualHealthIdentifier only when there is
 * no error and a number came back, and parses the request identifier into a Guid. Read-only
 * properties expose these values.
 */
using System;
using nhi = nehta.mcaR3.ConsumerSearchIHIBatchSync;

namespace vellaLix.UI
{
    /// <summary>
	/// Represents an individual result returned from a HI Service IHI Search Batch request
	/// </summary>
	class HIServiceBatchResult
    {
        private bool _HasErrorState;
        private Guid _ResultIdentifier;
        private IndividualHealthIdentifier _HealthIdentifier;
        private string _ErrorMessage;

        public HIServiceBatchResult(nhi.SearchIHIResultType result)
        {
            var response = result.searchIHIResult;

            // Check for a Warning or Error result
            if (response.serviceMessages != null && response.serviceMessages.serviceMessage.Length > 0 && response.serviceMessages.serviceMessage[0].severity == nhi.SeverityType.Error | response.serviceMessages.serviceMessage[0].severity == nhi.SeverityType.Warning)
            {
                _HasErrorState = true;
                _ErrorMessage = response.serviceMessages.serviceMessage[0].reason;
            }

            // Retrieve the returned Individual HI
            if (!HasErrorState && response.ihiNumber != null)
            {
                _HealthIdentifier = new IndividualHealthIdentifier(response.ihiNumber, (int)response.ihiStatus, (int)response.ihiRecordStatus);
            }

            // Guid(string) throws FormatException if requestIdentifier is not in a GUID format.
            _ResultIdentifier = new Guid(result.requestIdentifier);
        }

        public Guid ResultIdentifier
        {
            get
            {
                return _ResultIdentifier;
            }
        }
        public IndividualHealthIdentifier HealthIdentifier
        {
            get
            {
                return _HealthIdentifier;
            }
        }
        public bool HasErrorState
        {
            get
            {
                return _HasErrorState;
            }
        }
        public string ErrorMessage
        {
            get
            {
                return _ErrorMessage;
            }
        }
    }
}

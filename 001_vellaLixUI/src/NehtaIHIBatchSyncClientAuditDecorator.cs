/*
 * Runs batch IHI searches through ConsumerSearchIHIBatchSyncClient and records the outcome as XPO
 * persistent objects. A result whose first service message is an Error or Warning becomes an
 * HIServiceErrorLog row. Every other result becomes an HIServiceAuditLog row, tied back to the
 * caller's client GUID. A SOAP fault logs its first service message and is rethrown as a plain
 * Exception carrying the reason. The SOAP request and response message IDs are read from the
 * client after the call, so all rows written for one batch share them.
 */
using System;
using System.Collections.Generic;
using nhi = nehta.mcaR3.ConsumerSearchIHIBatchSync;
using Nehta.VendorLibrary.HI;
using System.ServiceModel;
using DevExpress.Xpo;
using System.Security.Cryptography.X509Certificates;
using vellaLix.Data;

namespace vellaLix.UI
{
    public class NehtaIHIBatchSyncClientAuditDecorator
    {
        private ConsumerSearchIHIBatchSyncClient _searchClient;
        private nhi.QualifiedId _hpio;
        private nhi.QualifiedId _hpii;
        private string _userNameDetails;
        private string _operatorId;

        /// <summary>
        /// The HPII and HPIO ids are kept for the audit rows as well as being passed to the
        /// underlying client.
        /// </summary>
        public NehtaIHIBatchSyncClientAuditDecorator(Uri endpointUri, nhi.ProductType product, nhi.QualifiedId hpii, nhi.QualifiedId hpio, string operatorId, X509Certificate2 signingCert, X509Certificate2 tlsCert)
        {
            _hpio = hpio;
            _hpii = hpii;
            _operatorId = operatorId;
            _searchClient = new ConsumerSearchIHIBatchSyncClient(endpointUri, product, hpii, hpio, signingCert, tlsCert);
        }

        /// <summary>
        /// clientRequests maps each request identifier sent in the batch to the client GUID it was
        /// made for. Only FaultException&lt;ServiceMessagesType&gt; is caught here; other
        /// exceptions propagate without being logged.
        /// </summary>
        public nhi.searchIHIBatchResponse SearchIHIBatchSync(List<nhi.SearchIHIRequestType> requests, Dictionary<string, Guid> clientRequests)
        {
            try
            {
                return HandleResponse(requests, _searchClient.SearchIHIBatchSync(requests), clientRequests);
            }
            catch (FaultException<nhi.ServiceMessagesType> fex)
            {
                HandleError(fex);
                return null;
            }
        }

        private nhi.searchIHIBatchResponse HandleResponse(List<nhi.SearchIHIRequestType> requests, nhi.searchIHIBatchResponse response, Dictionary<string, Guid> clientRequests)
        {
            Session uow;
            var clientGUID = new Guid();
            // Each logged row is created in its own new Session.
            foreach (var result in response.searchIHIBatchResult)
            {
                if (!LogError(result, response.batchIdentifier))
                {
                    uow = new Session();
                    var auditItem = new HIServiceAuditLog(uow);

                    // Maps the service's requestIdentifier back to the client GUID recorded by the
                    // caller.
                    if (clientRequests.ContainsKey(result.requestIdentifier))
                    {
                        clientGUID = clientRequests[result.requestIdentifier];
                    }

                    auditItem.ClientGUID = clientGUID;
                    auditItem.HealthIdentifier = result.searchIHIResult.ihiNumber;
                    auditItem.Operator_ = _operatorId;
                    auditItem.HPII = _hpii.id;
                    auditItem.HPIO = _hpio.id;
                    auditItem.Operation = "ConsumerSearchIHIBatchSync";
                    auditItem.Version = "3.0";
                    auditItem.Timestamp = DateTime.Now;
                    auditItem.BatchID = response.batchIdentifier;

                    // These IDs come from the client's most recent SOAP exchange, which is the
                    // whole batch call.
                    auditItem.ReceivedMessageID = this._searchClient.SoapMessages.SoapResponseMessageId;
                    auditItem.SentMessageID = this._searchClient.SoapMessages.SoapRequestMessageId;

                    auditItem.Save();
                }

            }
            return response;
        }

        private void HandleError(FaultException<nhi.ServiceMessagesType> fex)
        {
            var uow = new Session();
            var errorItem = new HIServiceErrorLog(uow);

            // Only the first service message of the fault is logged, and its reason becomes the
            // exception text. Both branches throw.
            if (fex.Detail.serviceMessage != null)
            {
                var sm = fex.Detail.serviceMessage[0];
                LogError(sm);
                throw new Exception(sm.reason);
            }
            else
            {
                throw new Exception("An unexpected response was returned from the HI Service --> '" + fex.Message + "'");
            }
        }
        /// <summary>
        /// Writes one HIServiceErrorLog row from a service message. The fault path calls this
        /// without a batch identifier.
        /// </summary>
        private void LogError(nhi.ServiceMessageType serviceMsg, string batchIdentifier = "")
        {
            var uow = new Session();
            var errorItem = new HIServiceErrorLog(uow);

            errorItem.Number = serviceMsg.code;
            errorItem.Message = serviceMsg.reason;
            errorItem.Timestamp = DateTime.Now;
            errorItem.ReceivedMessageID = this._searchClient.SoapMessages.SoapResponseMessageId;
            errorItem.SentMessageID = this._searchClient.SoapMessages.SoapRequestMessageId;
            errorItem.BatchID = batchIdentifier;

            errorItem.Save();
        }

        /// <summary>
        /// Logs the first service message and returns true when its severity is Error or Warning,
        /// which tells HandleResponse to skip the audit row.
        /// </summary>
        private bool LogError(nhi.SearchIHIResultType result, string batchIdentifier)
        {
            bool res = false;
            var response = result.searchIHIResult;
            if (response.serviceMessages != null && response.serviceMessages.serviceMessage.Length > 0 && response.serviceMessages.serviceMessage[0].severity == nhi.SeverityType.Error | response.serviceMessages.serviceMessage[0].severity == nhi.SeverityType.Warning)
            {
                res = true;
                LogError(response.serviceMessages.serviceMessage[0], batchIdentifier);
            }

            return res;
        }
    }
}

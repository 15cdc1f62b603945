' Wraps the batch IHI search client and records every exchange in the database. Each successful
' result gets an HIServiceAuditLog row holding the client Guid found by request identifier, the
' operator, the HPI-I, the HPI-O and the SOAP message IDs. Error or Fatal results get
' HIServiceErrorLog rows instead. A SOAP fault is logged and rethrown as a plain Exception that
' carries the service's reason. Each log record is saved through its own new XPO Session.
Imports DevExpress.Xpo
Imports nehta.VendorLibrary.HI
Imports nehta.mcaR3.ConsumerSearchIHIBatchSync
Imports System.Security.Cryptography.X509Certificates
Imports nehta.mcaR3

Namespace vellaLix.UI
Public Class NehtaIHIBatchSyncClientAuditDecorator
    Private _searchClient As ConsumerSearchIHIBatchSyncClient
    Private _hpio As QualifiedId
    Private _hpii As QualifiedId
    Private _userNameDetails As String
    Private _operatorId As String

    ''' <summary>
    ''' hpii and hpio go to the underlying client and are also kept for the audit rows; operatorId
    ''' is used only in the logs.
    ''' </summary>
    Public Sub New(endpointUri As Uri, product As ProductType, hpii As QualifiedId, hpio As QualifiedId, operatorId As String, signingCert As X509Certificate2, tlsCert As X509Certificate2)
        _hpio = hpio
        _hpii = hpii
        _operatorId = operatorId
        _searchClient = New ConsumerSearchIHIBatchSyncClient(endpointUri, product, hpii, hpio, signingCert, tlsCert)
    End Sub

    ''' <summary>
    ''' clientRequests maps each request identifier to the client Guid written in the audit row.
    ''' Faults with ServiceMessagesType detail are turned into exceptions by HandleError; other
    ''' exceptions propagate unchanged.
    ''' </summary>
    Public Function SearchIHIBatchSync(requests As List(Of SearchIHIRequestType), clientRequests As Dictionary(Of String, Guid)) As searchIHIBatchResponse
        Try
            ' The service call finishes before HandleResponse runs, so SoapMessages already holds
            ' this call's message IDs when the logs are written.
            Return HandleResponse(requests, _searchClient.SearchIHIBatchSync(requests), clientRequests)
        Catch fex As ServiceModel.FaultException(Of ServiceMessagesType)
            HandleError(fex)
        End Try
        Return Nothing
    End Function

    Private Function HandleResponse(requests As List(Of SearchIHIRequestType), response As searchIHIBatchResponse, clientRequests As Dictionary(Of String, Guid)) As searchIHIBatchResponse
        Dim clientGUID As Guid
        For Each Result As SearchIHIResultType In response.searchIHIBatchResult
            ' A True return means the first service message was Error or Fatal and an error row
            ' has already been saved; such results get no audit row.
            If Not LogError(Result, response.batchIdentifier) Then
                With Result.searchIHIResult
                    Dim asyncPrintProcess As New Session

                    Dim ausLog As New vellaLix.Data.HIServiceAuditLog(asyncPrintProcess)
                    ' clientGUID is declared outside the loop, so when an identifier is absent
                    ' from the map, the value from an earlier result is written instead
                    ' (Guid.Empty if there was none yet).
                    If clientRequests.ContainsKey(Result.requestIdentifier) Then
                        clientGUID = clientRequests.Item(Result.requestIdentifier)
                    End If
                    ausLog.ClientGUID = clientGUID
                    ausLog.HealthIdentifier = Result.searchIHIResult.ihiNumber
                    ausLog.Operator_ = _operatorId
                    ausLog.HPII = _hpii.id
                    ausLog.HPIO = _hpio.id
                    ausLog.Operation = "ConsumerSearchIHIBatchSync"
                    ausLog.Version = "3.0" 'Magic String, but may have future uses.
                    ausLog.Timestamp = DateTime.Now
                    ausLog.BatchID = response.batchIdentifier
                    ausLog.ReceivedMessageID = _searchClient.SoapMessages.SoapResponseMessageId
                    ausLog.SentMessageID = _searchClient.SoapMessages.SoapRequestMessageId
                    ausLog.Save()
                End With
            End If
        Next
        Return response
    End Function

    Private Sub HandleError(fex As ServiceModel.FaultException(Of ServiceMessagesType))
        Dim asyncPrintProcess As New Session
        Dim hiError As New vellaLix.Data.HIServiceErrorLog(asyncPrintProcess)
        ' Only the first message of the fault is logged, with no batch identifier, and its reason
        ' becomes the exception text.
        If fex.Detail.serviceMessage IsNot Nothing Then
            Dim msg = fex.Detail.serviceMessage(0)
            LogError(msg)
            Throw New Exception(msg.reason)
        End If


        ' This is reached when the fault detail has no message array, so the fault's own message
        ' is embedded instead.
        Throw New Exception("An unexpected response was returned from the HI Service --> '" & fex.Message & "'")

    End Sub

    ''' <summary>
    ''' Writes one service message to HIServiceErrorLog. It is called from HandleError and from the
    ''' per-result check below.
    ''' </summary>
    Private Sub LogError(serviceMsg As ServiceMessageType, Optional batchIdentifier As String = "")
        Dim asyncPrintProcess As New Session
        Dim hiError As New vellaLix.Data.HIServiceErrorLog(asyncPrintProcess)
        hiError.Number = serviceMsg.code
        hiError.Message = serviceMsg.reason
        hiError.Timestamp = DateTime.Now
        hiError.ReceivedMessageID = _searchClient.SoapMessages.SoapResponseMessageId
        hiError.SentMessageID = _searchClient.SoapMessages.SoapRequestMessageId
        hiError.BatchID = batchIdentifier
        hiError.Save()
    End Sub

    ''' <summary>
    ''' Uses the same test as HIServiceBatchResult: only the first message decides, and only Error
    ''' or Fatal count as failures.
    ''' </summary>
    Private Function LogError(result As SearchIHIResultType, batchIdentifier As String) As Boolean
        Dim hasErrorState As Boolean
        With result.searchIHIResult
            If .serviceMessages IsNot Nothing Then
                If .serviceMessages.serviceMessage.Length > 0 Then
                    If .serviceMessages.serviceMessage(0).severity = SeverityType.Error Or .serviceMessages.serviceMessage(0).severity = SeverityType.Fatal Then
                        hasErrorState = True
                        LogError(.serviceMessages.serviceMessage(0), batchIdentifier)
                    End If
                End If
            End If
        End With
        Return hasErrorState
    End Function


End Class
End Namespace

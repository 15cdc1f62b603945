' Wraps the library's single IHI search client so that each successful search is written to an
' audit log and each service fault to an error log. Each public search forwards the request, then
' HandleResponse saves an audit record with the client Guid, the returned IHI number, the
' operator, HPI-I, HPI-O and that exchange's SOAP message ids. A fault carrying service messages
' goes to HandleError, which saves an error record and rethrows as a plain Exception.
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports System.ServiceModel

Namespace vellaLix.UI

  ''' <summary>
  ''' Wrapper for the library to add auditing
  ''' </summary>
  Friend Class NehtaIHIClientAuditDecorator

    Private _searchClient As Nehta.VendorLibrary.HI.ConsumerSearchIHIClient

    Private _hpio As nehta.mcaR3.ConsumerSearchIHI.QualifiedId
    Private _hpii As nehta.mcaR3.ConsumerSearchIHI.QualifiedId

    Private _userNameDetails As String

    Private _operatorId As String

    Public Sub New(endpointUri As Uri, product As nehta.mcaR3.ConsumerSearchIHI.ProductType, hpii As nehta.mcaR3.ConsumerSearchIHI.QualifiedId, hpio As nehta.mcaR3.ConsumerSearchIHI.QualifiedId, operatorId As String, signingCert As System.Security.Cryptography.X509Certificates.X509Certificate2, tlsCert As System.Security.Cryptography.X509Certificates.X509Certificate2)
      'EP-36 need this later
      _hpio = hpio
      _hpii = hpii
      _operatorId = operatorId
      ' The library client is created once and shared by all four searches. HandleResponse and
      ' HandleError read its SoapMessages right after a call to get that call's message ids.
      _searchClient = New Nehta.VendorLibrary.HI.ConsumerSearchIHIClient(endpointUri, product, hpii, hpio, signingCert, tlsCert)
    End Sub

    Public Function BasicMedicareSearch(ByVal request As nehta.mcaR3.ConsumerSearchIHI.searchIHI, clientGuid As Guid) As nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse

      Try
        Return HandleResponse(request, _searchClient.BasicMedicareSearch(request), clientGuid)
      Catch ex As FaultException(Of nehta.mcaR3.ConsumerSearchIHI.ServiceMessagesType)
        HandleError(ex)
        Return Nothing
      End Try

    End Function

    Public Function BasicDVASearch(ByVal request As nehta.mcaR3.ConsumerSearchIHI.searchIHI, clientGuid As Guid) As nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse

      Try
        Return HandleResponse(request, _searchClient.BasicDvaSearch(request), clientGuid)
      Catch ex As FaultException(Of nehta.mcaR3.ConsumerSearchIHI.ServiceMessagesType)
        HandleError(ex)
        Return Nothing
      End Try

    End Function

    Public Function BasicSearch(ByVal request As nehta.mcaR3.ConsumerSearchIHI.searchIHI, clientGuid As Guid) As nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse

      Try
        Return HandleResponse(request, _searchClient.BasicSearch(request), clientGuid)
      Catch ex As FaultException(Of nehta.mcaR3.ConsumerSearchIHI.ServiceMessagesType)
        HandleError(ex)
        Return Nothing
      End Try

    End Function

    Public Function DetailedSearch(ByVal request As nehta.mcaR3.ConsumerSearchIHI.searchIHI, clientGuid As Guid) As nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse

      Try
        Return HandleResponse(request, _searchClient.DetailedSearch(request), clientGuid)
      Catch ex As FaultException(Of nehta.mcaR3.ConsumerSearchIHI.ServiceMessagesType)
        HandleError(ex)
        Return Nothing
      End Try

    End Function

    Private Function HandleResponse(request As nehta.mcaR3.ConsumerSearchIHI.searchIHI, response As nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse, clientGuid As Guid) As nehta.mcaR3.ConsumerSearchIHI.searchIHIResponse

      ' Each record gets its own XPO Session, so the log is written apart from any session the
      ' caller holds.
      Dim auditSession = New Session
      Dim auditLog As New HIServiceAuditLog(auditSession) With _
        {.ClientGUID = clientGuid,
         .HealthIdentifier = response.searchIHIResult.ihiNumber,
         .Operator_ = _operatorId,
         .HPII = _hpii.id,
         .HPIO = _hpio.id,
         .Operation = "ConsumerSearchIHI",
         .Version = "3.0",
         .Timestamp = DateTime.Now,
          .ReceivedMessageID = _searchClient.SoapMessages.SoapResponseMessageId,
               .SentMessageID = _searchClient.SoapMessages.SoapRequestMessageId}
      ' The record is saved before the response is returned, so a failed save turns a successful
      ' search into an exception. A search with no match is still logged, with no health
      ' identifier.
      auditLog.Save()
      Return response

    End Function

    ''' <summary>
    ''' Only the first service message in the fault is logged and rethrown. Its reason becomes the
    ''' new exception's message, so any further messages in the fault are not carried forward.
    ''' </summary>
    Private Sub HandleError(fex As FaultException(Of nehta.mcaR3.ConsumerSearchIHI.ServiceMessagesType))

      Dim auditSession = New Session
      Dim errorLog As New HIServiceErrorLog(auditSession)

      'error
      Dim serviceMessageType As nehta.mcaR3.ConsumerSearchIHI.ServiceMessageType = fex.Detail.serviceMessage(0)


      With errorLog
        'start
        .Number = serviceMessageType.code
        .Message = serviceMessageType.reason
        ' Reasons of 500 characters or more are cut to their first 500.
        If .Message.Length >= 500 Then .Message = .Message.Substring(0, 500)
        .Timestamp = DateTime.Now
        .ReceivedMessageID = _searchClient.SoapMessages.SoapResponseMessageId
        .SentMessageID = _searchClient.SoapMessages.SoapRequestMessageId
        'end
        .Save()
      End With

      'throw
      Throw New Exception(serviceMessageType.reason)

    End Sub

  End Class

End Namespace

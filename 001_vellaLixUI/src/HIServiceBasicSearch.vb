' Runs a single basic IHI search that pairs demographics with a known health identifier. It
' returns the matched IHI with its status and record status, or Nothing when the service returns
' no IHI number. Any failure, including service faults rethrown by the client, is wrapped in one
' exception.
Namespace vellaLix.UI

  Friend Class HIServiceBasicSearch : Inherits HIServiceSearchBase

    Public Sub New(certificateThumbprint As String, hpio As String, hpii As String, operatorId As String, settings As IHIServiceSettings)
      MyBase.New(certificateThumbprint, hpio, hpii, operatorId, settings)
    End Sub

    Public Function ExecuteSearch(clientGuid As Guid, firstName As String, lastName As String, dob As Date, sex As String, healthIdentifier As String) As IndividualHealthIdentifier
      Dim ihi As IndividualHealthIdentifier = Nothing
      Try

        Dim request As nehta.mcaR3.ConsumerSearchIHI.searchIHI = CreateNewRequest(firstName, lastName, dob, sex)
        'Specific to basic search
        request.ihiNumber = GetQualifiedHealthIdentifier(healthIdentifier)

        'SearchIHI
        Dim result As nehta.mcaR3.ConsumerSearchIHI.searchIHIResult = HIClient.BasicSearch(request, clientGuid).searchIHIResult

        'Return IHI found
        If result.ihiNumber IsNot Nothing Then
          ihi = New IndividualHealthIdentifier(result.ihiNumber, result.ihiStatus, result.ihiRecordStatus)
        End If
        result = Nothing

        Return ihi
      Catch ex As Exception
        Throw New Exception("Could not perform basic search", ex)
      End Try
    End Function

  End Class

End Namespace

' Runs a single detailed IHI search from demographics alone: the base class builds the request,
' the audited client sends it, and a returned IHI number becomes an IndividualHealthIdentifier
' while no number yields Nothing.
Namespace vellaLix.UI

  Friend Class HIServiceDetailedSearch : Inherits HIServiceSearchBase

    Public Sub New(certificateThumbprint As String, hpio As String, hpii As String, operatorId As String, settings As IHIServiceSettings)
      MyBase.New(certificateThumbprint, hpio, hpii, operatorId, settings)
    End Sub

    Public Function ExecuteSearch(clientGuid As Guid, firstName As String, lastName As String, dob As Date, sex As String) As IndividualHealthIdentifier

      Dim ihi As IndividualHealthIdentifier = Nothing
      Try

        Dim request As nehta.mcaR3.ConsumerSearchIHI.searchIHI = CreateNewRequest(firstName, lastName, dob, sex)
        Dim result As nehta.mcaR3.ConsumerSearchIHI.searchIHIResult = HIClient.DetailedSearch(request, clientGuid).searchIHIResult

        'Return IHI found
        If result.ihiNumber IsNot Nothing Then
          ihi = New IndividualHealthIdentifier(result.ihiNumber, result.ihiStatus, result.ihiRecordStatus)
        End If
        result = Nothing

        Return ihi
      Catch ex As Exception
        ' Every failure here is wrapped, including the plain exception the client throws after
        ' logging a service fault, so callers see one message with the cause inside.
        Throw New Exception("Could not perform detailed search", ex)
      End Try
    End Function

  End Class

End Namespace

' Runs a single IHI search keyed by a DVA file number, with or without a given name. Both public
' overloads funnel into DoSearch. DoSearch builds the demographic request in the base class, sets
' the file number, calls the audited DVA search and maps a returned IHI number into an
' IndividualHealthIdentifier. When no number comes back it returns Nothing.
Namespace vellaLix.UI

  Friend Class HIServiceDVASearch : Inherits HIServiceSearchBase

    Public Sub New(certificateThumbprint As String, hpio As String, hpii As String, operatorId As String, settings As IHIServiceSettings)
      MyBase.New(certificateThumbprint, hpio, hpii, operatorId, settings)
    End Sub

    Public Function ExecuteSearch(clientGuid As Guid, firstName As String, lastName As String, dob As Date, sex As String, dvaFileNumber As String) As IndividualHealthIdentifier
      Return DoSearch(clientGuid, firstName, lastName, dob, sex, dvaFileNumber)
    End Function

    Public Function ExecuteSearch(clientGuid As Guid, lastName As String, dob As Date, sex As String, dvaFileNumber As String) As IndividualHealthIdentifier
      ' Passing Nothing as the first name makes CreateNewRequest leave the given name unset, so
      ' the search runs on family name, birth date and sex alone.
      Return DoSearch(clientGuid, Nothing, lastName, dob, sex, dvaFileNumber)
    End Function

    Private Function DoSearch(clientGuid As Guid, firstName As String, lastName As String, dob As Date, sex As String, dvaFileNumber As String) As IndividualHealthIdentifier
      Dim ihi As IndividualHealthIdentifier = Nothing
      Try

        Dim request As nehta.mcaR3.ConsumerSearchIHI.searchIHI = CreateNewRequest(firstName, lastName, dob, sex)
        'Specific to DVA request
        request.dvaFileNumber = dvaFileNumber

        'SearchIHI
        Dim result As nehta.mcaR3.ConsumerSearchIHI.searchIHIResult = HIClient.BasicDVASearch(request, clientGuid).searchIHIResult

        'Return IHI found
        If result.ihiNumber IsNot Nothing Then
          ihi = New IndividualHealthIdentifier(result.ihiNumber, result.ihiStatus, result.ihiRecordStatus)
        End If
        result = Nothing

        Return ihi
      Catch ex As Exception
        Throw New Exception("Could not perform DVA search", ex)
      End Try
    End Function

  End Class

End Namespace

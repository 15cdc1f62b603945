' Runs a single IHI search keyed by a Medicare card number and an optional individual reference
' number, with or without a given name. Both overloads delegate to DoSearch, which fills the base
' demographic request and adds the Medicare fields. It then calls the audited Medicare search and
' maps a returned IHI number to an IndividualHealthIdentifier, or to Nothing when none comes back.
Namespace vellaLix.UI

  Friend Class HIServiceMedicareSearch : Inherits HIServiceSearchBase

    Public Sub New(certificateThumbprint As String, hpio As String, hpii As String, operatorId As String, settings As IHIServiceSettings)
      MyBase.New(certificateThumbprint, hpio, hpii, operatorId, settings)
    End Sub

    Public Function ExecuteSearch(clientGuid As Guid, firstName As String, lastName As String, dob As Date, sex As String, medicareNumber As Int64, medicareIRN As Int32) As IndividualHealthIdentifier
      Return DoSearch(clientGuid, firstName, lastName, dob, sex, medicareNumber, medicareIRN)
    End Function

    Public Function ExecuteSearch(clientGuid As Guid, lastName As String, dob As Date, sex As String, medicareNumber As Int64, medicareIRN As Int32) As IndividualHealthIdentifier
      Return DoSearch(clientGuid, Nothing, lastName, dob, sex, medicareNumber, medicareIRN)
    End Function

    Private Function DoSearch(clientGuid As Guid, firstName As String, lastName As String, dob As Date, sex As String, medicareNumber As Int64, medicareIRN As Int32) As IndividualHealthIdentifier
      Dim ihi As IndividualHealthIdentifier = Nothing
      Try

        Dim request As nehta.mcaR3.ConsumerSearchIHI.searchIHI = CreateNewRequest(firstName, lastName, dob, sex)
        'Specific to Medicare request
        request.medicareCardNumber = medicareNumber.ToString
        ' The reference number is sent only when positive. For example, 2 is sent as "2", while 0
        ' or any negative value leaves medicareIRN unset.
        If medicareIRN > 0 Then
          request.medicareIRN = medicareIRN.ToString()
        End If

        'SearchIHI
        Dim result As nehta.mcaR3.ConsumerSearchIHI.searchIHIResult = HIClient.BasicMedicareSearch(request, clientGuid).searchIHIResult

        'Return IHI found
        If result.ihiNumber IsNot Nothing Then
          ihi = New IndividualHealthIdentifier(result.ihiNumber, result.ihiStatus, result.ihiRecordStatus)
        End If
        result = Nothing

        Return ihi
      Catch ex As Exception
        ' The inner exception carries the original cause, including a service fault reason
        ' rethrown by the client.
        Throw New Exception("Could not perform Medicare search", ex)
      End Try
    End Function

  End Class

End Namespace

Option Strict On

''' <summary>
''' Argus secure messaging through the Argus web service (ArgusWebServiceAPI_V2): address book
''' searches and sending a document wrapped in a message.
''' </summary>
Public Class HL7_ArgusWeb

    ''' <summary>
    ''' The search types in the order of SecureIDSearchForm's radio items (values 0 to 5).
    ''' </summary>
    Public Enum ArgusSearchType
        LastName = 0
        ArgusEmail = 1
        ProviderID = 2
        HPII = 3
        HSDID = 4
        OrgName = 5
    End Enum

    Private _client As ArgusWebServiceAPI.ArgusWebServiceClient

    ''' <summary>
    ''' Connects and logs in. On failure returns False with the reason in errorDetails.
    ''' </summary>
    Public Function Init(username As String, password As String, url As String, ByRef errorDetails As String) As Boolean
        Try
            Dim client As New ArgusWebServiceAPI.ArgusWebServiceClient(url)
            If Not client.Login(username, password, errorDetails) Then Return False
            _client = client
            Return True
        Catch ex As Exception
            errorDetails = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills results with the address book entries matching the term for the search type
    ''' (names and organisations by their start, identifiers exactly; case-insensitive).
    ''' </summary>
    Public Sub SearchArgus(searchTerm As String, searchType As ArgusSearchType, ByRef results As List(Of ArgusResultsFinal.ServicePractitioner))
        If IsNothing(results) Then results = New List(Of ArgusResultsFinal.ServicePractitioner)
        results.Clear()
        For Each p In _client.AddressBook()
            Dim value As String
            Dim exact As Boolean = True
            Select Case searchType
                Case ArgusSearchType.LastName : value = p.PracSurname : exact = False
                Case ArgusSearchType.ArgusEmail : value = p.ArgusEmail
                Case ArgusSearchType.ProviderID : value = p.ProviderID
                Case ArgusSearchType.HPII : value = p.HPII
                Case ArgusSearchType.HSDID : value = p.HSDID
                Case Else : value = p.ServiceSiteName : exact = False
            End Select
            If value Is Nothing Then Continue For
            If (exact AndAlso String.Equals(value, searchTerm, StringComparison.OrdinalIgnoreCase)) OrElse
               (Not exact AndAlso value.StartsWith(searchTerm, StringComparison.OrdinalIgnoreCase)) Then
                results.Add(New ArgusResultsFinal.ServicePractitioner With {
                    .service_foreign_key = p.ServiceForeignKey, .service_sitename = p.ServiceSiteName,
                    .service_servicename = p.ServiceName, .prac_givenname = p.PracGivenName, .prac_sn = p.PracSurname,
                    .prac_foreign_key = p.PracForeignKey, .service_e_capable = p.ServiceECapable, .argus_email = p.ArgusEmail})
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends the attachment to the recipient's Argus address with the client's details.
    ''' Returns "OK", or the reason it failed.
    ''' </summary>
    Public Function SendWrappedMessage(senderName As String, senderAddress As String, subject As String,
                                       client As vellaLix.Data.Client, referralNo As String, documentType As String,
                                       documentDate As String, recipientAddress As String, recipientName As String,
                                       attachmentPath As String) As String
        Try
            If IsNothing(_client) Then Return "Not connected to Argus"
            If Not IO.File.Exists(attachmentPath) Then Return "Attachment not found: " & attachmentPath
            Dim fields As New Dictionary(Of String, String) From {
                {"PatientFirstName", client.FirstName},
                {"PatientLastName", client.LastName},
                {"PatientID", client.FriendlyClientID},
                {"PatientDateOfBirth", If(client.DateOfBirth = DateTime.MinValue, "", client.DateOfBirth.ToString("dd/MM/yyyy"))},
                {"ReferralNo", referralNo},
                {"DocumentType", documentType},
                {"DocumentDate", documentDate}}
            _client.SendMessage(senderName, senderAddress, subject, recipientAddress, recipientName, fields, attachmentPath)
            Return "OK"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

End Class

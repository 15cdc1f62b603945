Option Strict On

''' <summary>
''' ReferralNet secure messaging through the ReferralNet web service: searches of its directory
''' and sending a letter as a REF^I12 message.
''' </summary>
Public Class HL7_ReferralNet

    ''' <summary>
    ''' The people of the ReferralNet directory matching the term, as a table with the columns
    ''' SecureIDSearchForm shows; Nothing when nobody matches.
    ''' </summary>
    Public Function Search(referralNetID As String, password As String, certificateThumbprint As String, searchTerm As String) As DataTable
        Dim found = New ReferralNet.ReferralNetClient(referralNetID, password, certificateThumbprint).Search(searchTerm)
        If found.Count = 0 Then Return Nothing
        Dim table As New DataTable("ReferralNet")
        For Each col In {"id", "firstName", "middleName", "lastName", "statusMessage", "telephoneNumber", "address", "status"}
            table.Columns.Add(col, GetType(String))
        Next
        For Each p In found
            table.Rows.Add(p.Id, p.FirstName, p.MiddleName, p.LastName, p.StatusMessage, p.TelephoneNumber, p.Address, p.Status)
        Next
        Return table
    End Function

    ''' <summary>
    ''' Builds the REF^I12 message for the letter and sends it to the recipient's ReferralNet id.
    ''' Returns "OK", or text starting "ERR" with the reason.
    ''' </summary>
    Public Function ProcessREFI12(referralNetID As String, password As String, certificateThumbprint As String,
                                 client As vellaLix.Data.Client,
                                 recipient As vellaLix.Data.Referrers,
                                 sender As vellaLix.Data.Users,
                                 FromLocation As String,
                                 ReceivingApp As String,
                                 CountryCode As String,
                                 MessageGUIDString As String,
                                 rtfDoc As String) As String
        If IsNothing(recipient) OrElse String.IsNullOrEmpty(recipient.ReferralNetUserID) Then Return "ERR: the recipient has no ReferralNet ID"
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N"))
        Try
            IO.Directory.CreateDirectory(folder)
            Dim result As String = New HL7_VelviTia().ProcessREFI12(client, recipient, sender, FromLocation, ReceivingApp, CountryCode, MessageGUIDString, rtfDoc, String.Empty, folder)
            If result <> "OK" Then Return "ERR: " & result
            Dim message As String = IO.File.ReadAllText(IO.Directory.GetFiles(folder)(0))
            Dim service As New ReferralNet.ReferralNetClient(referralNetID, password, certificateThumbprint)
            service.Send(recipient.ReferralNetUserID, MessageGUIDString, message)
            ' A copy of what was sent stays in the outgoing folder that the settings name.
            Dim outgoing As String = CalteBex.Config.GetRegistryValue("ReferralNetOutgoingFolder")
            If Not String.IsNullOrEmpty(outgoing) AndAlso IO.Directory.Exists(outgoing) Then
                IO.File.WriteAllText(IO.Path.Combine(outgoing, MessageGUIDString & ".hl7"), message, New System.Text.UTF8Encoding(False))
            End If
            Return "OK"
        Catch ex As Exception
            Return "ERR: " & ex.Message
        Finally
            If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        End Try
    End Function

End Class

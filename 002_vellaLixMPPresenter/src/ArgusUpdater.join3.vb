' Connects to the remote address book, then walks each referrer whose ID field still contains an
' "@". It searches for the trimmed address and rewrites the field only when exactly one entry
' matches. Every referrer visited gets one result row, and all rewrites are committed together
' after the loop.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Moves referrers' Argus IDs from the Argus V5 form (the Argus e-mail address) to the V6/7 form
''' "service key-practitioner key", looking each address up in the Argus address book the settings
''' name. ReferrerResults holds one row per referrer that had an address.
''' </summary>
Public Class ArgusUpdater

    Public Class ReferrerResult
        Public Property Referrer As String
        Public Property OldArgusID As String
        Public Property NewArgusID As String
        Public Property Result As String
    End Class

    Public ReadOnly Property ReferrerResults As New List(Of ReferrerResult)

    Public Sub Update(ByVal mps As MPSettings)
        ReferrerResults.Clear()
        Dim argus As New Global.MPHL7.HL7_ArgusWeb
        Dim errmsg As String = ""
        ' The service endpoint is built from the host name and port in the settings.
        Dim urlAddress = String.Format("http://{0}:{1}/ArgusWebServiceAPI/ArgusWebServiceAPI_V2", mps.ArgusServerHostname, mps.ArgusServerPort)
        If Not argus.Init(mps.ArgusClientUsername, mps.ArgusClientPassword, urlAddress, errmsg) Then
            ' On a failed connection the list holds a single row with only Result filled in, and
            ' no referrer is read or changed.
            ReferrerResults.Add(New ReferrerResult With {.Result = "Could not connect to Argus: " & errmsg})
            Exit Sub
        End If

        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ' Matching on "@" selects IDs that are still e-mail addresses. Converted IDs have the
            ' key form without "@", so a second run skips them.
            Dim referrers As New XPCollection(Of Referrers)(uow, CriteriaOperator.Parse("ArgusEmailAddress Like ?", "%@%"))
            For Each r As Referrers In referrers
                Dim row As New ReferrerResult With {.Referrer = Trim(r.ReferrerFirstName & " " & r.ReferrerLastName), .OldArgusID = r.ArgusEmailAddress}
                Dim found As New List(Of Global.MPHL7.ArgusResultsFinal.ServicePractitioner)
                argus.SearchArgus(r.ArgusEmailAddress.Trim(), Global.MPHL7.HL7_ArgusWeb.ArgusSearchType.ArgusEmail, found)
                If found.Count = 1 Then
                    ' For example, a single match with service key S and practitioner key P
                    ' produces the new ID "S-P".
                    row.NewArgusID = String.Format("{0}-{1}", found(0).service_foreign_key, found(0).prac_foreign_key)
                    r.ArgusEmailAddress = row.NewArgusID
                    row.Result = "Updated"
                ElseIf found.Count = 0 Then
                    row.Result = "Not found in Argus"
                Else
                    row.Result = "More than one Argus entry; not changed"
                End If
                ReferrerResults.Add(row)
            Next
            ' There is one commit after the loop. An exception raised midway leaves the unit of
            ' work disposed without committing, so none of the rewrites is saved.
            uow.CommitChanges()
        End Using
    End Sub

End Class

' Works out how a client's stored health identifiers relate to a newly looked-up individual health
' identifier, then applies the change to XPO objects. GetHealthIdentifierChangeStatus classifies
' the client's current record against the candidate. HealthIdentifierUpdateRequired and
' HealthIdentifierUpdate both start from that status. HealthIdentifierUpdate then runs the
' matching and duplicate alerts, retires the current record and creates a replacement in the given
' session. It clears every IsCurrent flag before adding a single current record, so afterwards at
' most one record is current. Nothing here commits the session.
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports Nehta.VendorLibrary.HI

Namespace vellaLix.UI

Module ClientExtensions

    <System.Runtime.CompilerServices.Extension> _
    Public Function CurrentHealthIdentifier(client As Client) As ClientHealthIdentifier
        ' Returns the first record flagged current, or Nothing when the client has none.
        For Each clientHi As ClientHealthIdentifier In client.ClientHealthIdentifier
            If clientHi.IsCurrent Then
                Return clientHi
            End If
        Next

        Return Nothing
    End Function

    <System.Runtime.CompilerServices.Extension> _
    Public Function HistoricalHealthIdentifiers(client As Client) As List(Of ClientHealthIdentifier)
        ' Always returns a new list, which is empty when every record is current or there are no
        ' records.
        Dim historicals As New List(Of ClientHealthIdentifier)

        For Each clientHi As ClientHealthIdentifier In client.ClientHealthIdentifier
            If Not clientHi.IsCurrent Then
                historicals.Add(clientHi)
            End If
        Next

        Return historicals
    End Function

    <System.Runtime.CompilerServices.Extension> _
    Public Sub AddHistoricalHealthIdentifiers(client As Client, xpoSession As Session, ihiHistoricals As List(Of IndividualHealthIdentifier))
        ' Each identifier becomes a non-current record, created in the session and linked to the
        ' client, with a fresh GUID and the present time as its assignment date; no existing
        ' record's current flag is touched.
        For Each ihi As IndividualHealthIdentifier In ihiHistoricals
            Dim healthIdentifier As New ClientHealthIdentifier(xpoSession)
            healthIdentifier.Client = client
            healthIdentifier.HealthIdentifierGUID = Guid.NewGuid()
            healthIdentifier.HealthIdentifier = ihi.ToString()
            healthIdentifier.NumberStatus = ihi.NumberStatus
            healthIdentifier.RecordStatus = ihi.RecordStatus
            healthIdentifier.AssignmentDate = DateTime.Now
            healthIdentifier.IsCurrent = False
        Next
    End Sub

    Private Function GetHealthIdentifierChangeStatus(xpoCurrentHI As ClientHealthIdentifier, candidateHealthIdentifier As IndividualHealthIdentifier) As ClientHealthIdentifierUpdateStatus
        ' The checks run in order and each one returns, so both null-candidate cases are settled
        ' first. By the verification check the candidate is never Nothing, and an unverified
        ' candidate is discarded even when the client has a current record.
        If xpoCurrentHI Is Nothing And candidateHealthIdentifier Is Nothing Then
            Return ClientHealthIdentifierUpdateStatus.NoHealthIdentifier
        End If

        If xpoCurrentHI IsNot Nothing And candidateHealthIdentifier Is Nothing Then
            Return ClientHealthIdentifierUpdateStatus.Removed
        End If

        If candidateHealthIdentifier IsNot Nothing And Not candidateHealthIdentifier.RecordStatus = Nehta.VendorLibrary.HI.HealthIdentifierStatus.verified Then
            Return ClientHealthIdentifierUpdateStatus.DiscardedNotVerified
        End If

        If xpoCurrentHI Is Nothing And candidateHealthIdentifier IsNot Nothing Then
            Return ClientHealthIdentifierUpdateStatus.NewHealthIdentifier
        End If

        If xpoCurrentHI IsNot Nothing And candidateHealthIdentifier IsNot Nothing Then
            ' Example: the client has a current record and a verified candidate is looked up; if
            ' they are equal the result is Unchanged, otherwise NewHealthIdentifier.
            If candidateHealthIdentifier.Equals(xpoCurrentHI) Then
                Return ClientHealthIdentifierUpdateStatus.Unchanged
            Else
                Return ClientHealthIdentifierUpdateStatus.NewHealthIdentifier
            End If
        End If
    End Function

    <System.Runtime.CompilerServices.Extension> _
    Public Function HealthIdentifierUpdateRequired(client As Client, candidateHealthIdentifier As IndividualHealthIdentifier) As Boolean
        Dim changeStatus As ClientHealthIdentifierUpdateStatus = GetHealthIdentifierChangeStatus(client.CurrentHealthIdentifier, candidateHealthIdentifier)

        ' Removed counts as needing an update because the current record must be retired even
        ' though nothing replaces it.
        If changeStatus = ClientHealthIdentifierUpdateStatus.NewHealthIdentifier Or _
           changeStatus = ClientHealthIdentifierUpdateStatus.NewHealthIdentifierDupliate Or _
           changeStatus = ClientHealthIdentifierUpdateStatus.Removed Then

            Return True

        End If

        Return False
    End Function

    <System.Runtime.CompilerServices.Extension> _
    Public Function HealthIdentifierUpdate(client As Client, xpoSession As Session, candidateHealthIdentifier As IndividualHealthIdentifier, displayAlertIfNecessary As Boolean, Optional ByVal DiscardedHealthIdentifierCallback As Action = Nothing) As ClientHealthIdentifierUpdateStatus

        ' processUpdate starts True, so Removed, NewHealthIdentifier and DiscardedNotVerified all
        ' reach the update block.
        Dim processUpdate As Boolean = True
        Dim changeStatus As ClientHealthIdentifierUpdateStatus = GetHealthIdentifierChangeStatus(client.CurrentHealthIdentifier, candidateHealthIdentifier)

        'no change or no health identifier
        If changeStatus = ClientHealthIdentifierUpdateStatus.NoHealthIdentifier Or changeStatus = ClientHealthIdentifierUpdateStatus.Unchanged Then
            processUpdate = False
        End If
        'discarded health identifier (not verified)
        If changeStatus = ClientHealthIdentifierUpdateStatus.DiscardedNotVerified Then
            ' With the candidate cleared, the update block still retires the current record but
            ' adds none, while the returned status stays DiscardedNotVerified.
            candidateHealthIdentifier = Nothing
        End If

        'Check if the candidate health identifier matches client - fail if it does
        If processUpdate AndAlso candidateHealthIdentifier IsNot Nothing Then
            ' A True alert result stops the update entirely, leaving the current record in place,
            ' and reports DiscardedMatchingCriteria; the callback runs only in this case.
            If HIServiceFormHelper.AlertMatchingHICriteria(client, displayAlertIfNecessary) = True Then
                processUpdate = False
                changeStatus = ClientHealthIdentifierUpdateStatus.DiscardedMatchingCriteria
                If DiscardedHealthIdentifierCallback IsNot Nothing Then DiscardedHealthIdentifierCallback.Invoke
            End If
        End If

        If processUpdate Then
            ' A duplicate only changes the returned status; the update still goes ahead.
            If candidateHealthIdentifier IsNot Nothing AndAlso HIServiceFormHelper.AlertHIDuplicates(candidateHealthIdentifier.ToString(), client, displayAlertIfNecessary) = True Then
                changeStatus = ClientHealthIdentifierUpdateStatus.NewHealthIdentifierDupliate
            End If


            'Remove current active HI
            For Each clientHi As ClientHealthIdentifier In client.ClientHealthIdentifier
                If clientHi.IsCurrent Then
                    clientHi.IsCurrent = False
                End If
            Next

            ' With no candidate (Removed, or an unverified one that was discarded) the client is
            ' left with no current record.
            If candidateHealthIdentifier IsNot Nothing Then
                'Add new HI
                Dim newHealthIdentifier As New ClientHealthIdentifier(xpoSession)
                With candidateHealthIdentifier
                    newHealthIdentifier.Client = client
                    newHealthIdentifier.HealthIdentifierGUID = Guid.NewGuid()
                    newHealthIdentifier.HealthIdentifier = .ToString()
                    newHealthIdentifier.NumberStatus = .NumberStatus
                    newHealthIdentifier.RecordStatus = .RecordStatus
                    newHealthIdentifier.AssignmentDate = DateTime.Now
                    newHealthIdentifier.IsCurrent = True
                End With
            End If

        End If

        Return changeStatus
    End Function



End Module


End Namespace

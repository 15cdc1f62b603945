' Builds and lodges a bulk-bill claim in two calls: PrepareBulkBill fills the inherited claim
' fields (patient, provider, location, items, referral) from the invoice, and ProcessBulkBill then
' serializes the whole object to JSON and posts it to the claim service. Both return 0 on success
' and -1 on failure, putting the reason in the ByRef message, and any exception becomes -1 with
' its text. Items and the referral are kept on the object between the two calls, so preparation
' must come first. A rejected claim drops the unit of work's pending changes, while an accepted
' one is recorded.
Imports System.Text
Imports Newtonsoft.Json

''' <summary>
''' A bulk-bill claim: the practitioner is paid the benefit by Medicare and the patient pays
''' nothing. Built from the invoice like a Medicare claim, with the benefit as the charge.
''' </summary>
Public Class BulkBillClaim
    Inherits MedicareBase

    Public Sub New()
        type = "BulkBill"
        ' The card object is created here so that preparation can fill its number and reference.
        patient.medicare = New medicareCard
    End Sub

    Public Function PrepareBulkBill(ByVal PaymentDetails As vellaLix.Data.PaymentDetails, ByRef resultMessage As String) As Integer
        Try
            invoice = PaymentDetails.Invoice
            payment = PaymentDetails.GLRecord

            ' A birth date equal to the default date value counts as missing, as does a null one.
            If IsNothing(invoice.Client.DateOfBirth) OrElse invoice.Client.DateOfBirth.Equals(Nothing) Then
                resultMessage = "No Date of Birth entered for the Patient. Please add the Clients D.O.B. before attempting to process a claim."
                Return -1
            End If
            If String.IsNullOrEmpty(invoice.Client.MedicareNo) OrElse IsNothing(invoice.Client.MedicareReferenceNumber) Then
                resultMessage = "No Medicare Card entered for the Patient. Please add the Medicare Number and Reference before attempting to process a claim."
                Return -1
            End If
            ' The lodgement date is always today, written as yyyy-MM-dd like every other date in
            ' the claim.
            flags.dateOfLodgement = Format(Today, "yyyy-MM-dd")

            With patient
                .dateOfBirth = Format(invoice.Client.DateOfBirth, "yyyy-MM-dd")
                .medicare.number = Main.CleanupMedicareNumber(invoice.Client.MedicareNo)
                .medicare.ref = invoice.Client.MedicareReferenceNumber
                .name.family = invoice.Client.LastName
                .name.first = invoice.Client.FirstName
            End With

            ' Preparation stops with -1 whenever GetProvider reports -1.
            If GetProvider(invoice.GLLocationID, resultMessage) = -1 Then Return -1
            Dim oLoc As vellaLix.Data.Locations = UOW.GetObjectByKey(Of vellaLix.Data.Locations)(invoice.GLLocationID)
            If Not IsNothing(oLoc) Then
                location.name = oLoc.Location
                location.type = oLoc.LocationTypeCode
            End If

            Dim I As Integer = 0
            For Each invItem As vellaLix.Data.InvoicesItems In invoice.InvoicesItems
                ' Lines without an item code, or whose code has no MBS entry, are skipped rather
                ' than rejected.
                If String.IsNullOrEmpty(invItem.InvoiceItemCode) Then Continue For
                Dim MBSItem As vellaLix.Data.MBS = UOW.FindObject(Of vellaLix.Data.MBS)(DevExpress.Data.Filtering.CriteriaOperator.Parse("ItemNum = ?", invItem.InvoiceItemCode))
                If IsNothing(MBSItem) Then Continue For
                If IsNothing(invItem.Appointment) Then
                    resultMessage = String.Format("No Appointment defined for Item {0}. We require an Appointment Date and Referral to be defined to enable submission of a Medicare Claim", invItem.InvoiceItemCode)
                    Return -1
                End If
                Dim newItem As New item
                newItem._ItemDescriptionMP = invItem.InvoiceItemDescription
                newItem._ItemNettPriceMP = invItem.ItemNettPrice
                newItem.itemNumber = MBSItem.ItemNum
                ' A bulk-billed service is charged at the benefit Medicare pays.
                newItem.chargeAmount = MBSItem.Benefit85
                newItem._Appointment = UOW.GetObjectByKey(Of vellaLix.Data.Appointments)(invItem.Appointment.AppointmentGUID)
                newItem.date = Format(newItem._Appointment.AppointmentDate, "yyyy-MM-dd")
                newItem.time = Format(newItem._Appointment.AppointmentStartTime, "HH:mm")
                ' The referral comes from the first claimed item's appointment and is then reused
                ' for every later item and for the claim's referral block.
                If IsNothing(_ItemReferral) Then
                    If IsNothing(newItem._Appointment.AppointmentReferralGUID) Then
                        resultMessage = String.Format("No Referral defined for Item {0}. We require an Appointment Date and Referral to be defined to enable submission of a Medicare Claim", invItem.InvoiceItemCode)
                        Return -1
                    End If
                    _ItemReferral = UOW.GetObjectByKey(Of vellaLix.Data.Referral)(newItem._Appointment.AppointmentReferralGUID.ReferralGUID)
                End If
                newItem._ItemDescriptionMBS = MBSItem.Description
                newItem._ScheduledFeeMBS = MBSItem.Benefit85
                newItem._Referral = _ItemReferral
                ' A non-empty answer means the appointment was claimed before, and it stops the
                ' whole claim, not just this item.
                Dim msg As String = AppointmentPreviouslyClaimed(newItem._Appointment)
                If msg.Length > 0 Then
                    resultMessage = String.Format("Appointment {0} has already been claimed." & vbCrLf & "{1}", newItem._Appointment.AppointmentStartTime.ToString(), msg)
                    Return -1
                End If
                newItem._InvoiceGUID = invoice.GLGUID
                newItem._InvoiceItem = invItem
                I += 1
                newItem._ItemIndex = I
                items.Add(newItem)
            Next

            ' Each claimed item either sets _ItemReferral or returns early, so reaching here with
            ' it still unset means no invoice line was claimed.
            If IsNothing(_ItemReferral) Then
                resultMessage = "No Referral defined for the Invoiced Appointment - a Referral to be defined to enable submission of a Medicare Claim."
                Return -1
            End If
            With referral
                .date = Format(_ItemReferral.ReferralDate, "yyyy-MM-dd")
                ' The period and provider type codes are fixed for every referral this class
                ' sends.
                .periodType = "S"
                .providerType = "G"
                .provider = _ItemReferral.Referrers.ReferrerProviderID
            End With
        Catch ex As Exception
            resultMessage = ex.Message
            Return -1
        End Try
        resultMessage = "OK"
        Return 0
    End Function

    ''' <summary>
    ''' Lodges the prepared claim. 0 and the claim ID if the service accepted it (the history is
    ''' saved), -1 and the service's errors otherwise.
    ''' </summary>
    Public Function ProcessBulkBill(ByVal Cert As Security.Cryptography.X509Certificates.X509Certificate, ByRef ResultMessage As String) As Integer
        Try
            ' Null and default-valued fields are left out of the JSON, so unset properties and
            ' zero amounts are not sent at all.
            Dim json As String = JsonConvert.SerializeObject(Me, Formatting.Indented, New JsonSerializerSettings() With {
                .NullValueHandling = NullValueHandling.Ignore, .DefaultValueHandling = DefaultValueHandling.Ignore})
            ' BaseURL is first formatted with APIVersion, then the claim path and the auth group
            ' are appended.
            Dim Result As String = POST(String.Format("{0}claim?auth_group={1}", String.Format(BaseURL, APIVersion), _authgroup), json, Cert)

            ' The text is checked for both the error and code keys before it is read as a
            ' WebError. The pending changes are then discarded so that nothing from this attempt
            ' is saved.
            If Result.Contains("""error""") AndAlso Result.Contains("""code""") Then
                Dim wError As WebError = JsonConvert.DeserializeObject(Of WebError)(Result)
                ResultMessage = wError.code & vbCrLf & wError.error
                UOW.DropChanges()
                Return -1
            End If
            _claimResult = JsonConvert.DeserializeObject(Of ClaimingResults.ClaimResult)(Result)

            Dim sb As New StringBuilder
            Dim ret As Integer = 0
            If Not IsNothing(_claimResult.errors) AndAlso _claimResult.errors.Count > 0 Then
                sb.AppendLine("Claim not Processed: Errors were encountered")
                For Each e As ClaimingResults.errors In _claimResult.errors
                    sb.Append("Field in error: ")
                    sb.AppendLine(e.field)
                    sb.Append("Message: ")
                    sb.AppendLine(e.message)
                Next
                ret = -1
            ElseIf _claimResult.status = "INVALID" OrElse (IsNothing(_claimResult.status) AndAlso _claimResult.claimId = 0) Then
                sb.AppendLine("Claim not Processed: Errors were encountered - Status = " & _claimResult.status)
                sb.AppendLine(_claimResult.message)
                ret = -1
            Else
                sb.Append("ClaimID: ")
                sb.AppendLine(_claimResult.claimId.ToString)
                sb.Append("Message: ")
                sb.AppendLine(_claimResult.message)
            End If
            ' The outcome is decided from the text built above: failures discard pending changes,
            ' and only an accepted claim calls RecordResult.
            If ret <> 0 Then
                UOW.DropChanges()
            Else
                RecordResult()
            End If
            ResultMessage = sb.ToString
            Return ret
        Catch ex As Exception
            ResultMessage = ex.Message
            Return -1
        End Try
    End Function
End Class

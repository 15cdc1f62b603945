' Builds a DVA claim from an invoice and submits it to a claiming web service. PrepareDVA fills
' the inherited patient, location, items and referral members from the invoice and data lookups,
' and ProcessDVA serialises this whole object as the request body, so PrepareDVA must succeed
' first. Both return 0 on success or -1 with a reason in the ByRef message, and both catch
' exceptions and return their text. The referral found during preparation is held in
' _ItemReferral, and ProcessDVA either drops pending UOW changes or calls RecordResult depending
' on the response.
Imports System.Text
Imports Newtonsoft.Json

Public Class DVAClaim
    Inherits MedicareBase

    Public Sub New()

        ' type is set before the dva object is created because the dva constructor receives it.
        type = "DVA"
        patient.dva = New dva(type)

    End Sub
    Public Function PrepareDVA(ByVal PaymentDetails As vellaLix.Data.PaymentDetails, ByRef resultMessage As String) As Integer

        Try

            invoice = PaymentDetails.Invoice
            payment = PaymentDetails.GLRecord

            flags.serviceType = "J"

            With patient

                .dateOfBirth = Format(invoice.Client.DateOfBirth, "yyyy-MM-dd")
                .gender = invoice.Client.Gender

                With .name
                    .family = invoice.Client.LastName
                    .first = invoice.Client.FirstName
                End With

                .dva.number = invoice.Client.DVANumber

            End With

            Dim GLLocationID As Integer = invoice.GLLocationID

            ' The provider must resolve for this location; its failure message is passed through
            ' unchanged.
            If GetProvider(GLLocationID, resultMessage) = -1 Then Return -1

            With location
                ' If the location is not found, name and type stay unset and charges fall to the
                ' Case Else branch below.
                Dim oLoc As vellaLix.Data.Locations = UOW.GetObjectByKey(Of vellaLix.Data.Locations)(GLLocationID)

                If Not IsNothing(oLoc) Then
                    .name = oLoc.Location
                    .type = oLoc.LocationTypeCode
                End If
            End With

            With items

                Dim I As Integer = 0
                For Each Item As vellaLix.Data.InvoicesItems In invoice.InvoicesItems

                    ' Items without a code, or whose code has no MBS record, are skipped and not
                    ' counted, so _ItemIndex numbers only the kept items from 1; for codes "",
                    ' "A", "B", with both A and B found in MBS, A gets 1 and B gets 2.
                    If Not String.IsNullOrEmpty(Item.InvoiceItemCode) Then

                        Dim newItem As New PelvaRio.item

                        newItem._ItemDescriptionMP = Item.InvoiceItemDescription
                        newItem._ItemNettPriceMP = Item.ItemNettPrice

                        Dim MBSItem As vellaLix.Data.MBS = UOW.GetObjectByKey(Of vellaLix.Data.MBS)(Item.InvoiceItemCode)

                        If Not IsNothing(MBSItem) Then
                            newItem.itemNumber = MBSItem.ItemNum

                            ' Location type "H" charges the 75 benefit; "R" and any other or unset
                            ' type charge the 85 benefit.
                            Select Case location.type
                                Case "R"
                                    newItem.chargeAmount = MBSItem.Benefit85
                                Case "H"
                                    newItem.chargeAmount = MBSItem.Benefit75
                                Case Else
                                    newItem.chargeAmount = MBSItem.Benefit85
                            End Select


                            ' Check that appointment is defined:
                            If IsNothing(Item.Appointment) Then
                                resultMessage = String.Format("No Appointment defined for Item {0}. We require an Appointment Date and Referral to be defined to enable submission of a Medicare Claim", Item.InvoiceItemCode)
                                Return -1
                            Else
                                ' The appointment is reloaded by GUID; if that lookup returns
                                ' Nothing, the date formatting below throws and the Catch returns
                                ' -1 with the exception text.
                                newItem._Appointment = UOW.GetObjectByKey(Of vellaLix.Data.Appointments)(Item.Appointment.AppointmentGUID)

                            End If

                            newItem.date = Format(newItem._Appointment.AppointmentDate, "yyyy-MM-dd")
                            newItem.time = Format(newItem._Appointment.AppointmentStartTime, "HH:mm")

                            ' Check that referral exists:
                            If IsNothing(_ItemReferral) Then
                                ' A referral is looked up only while _ItemReferral is empty, so
                                ' the first item reaching this point sets it and later items reuse
                                ' it; as a field, it also keeps its value across calls.
                                If IsNothing(newItem._Appointment.AppointmentReferralGUID) Then
                                    resultMessage = String.Format("No Referral defined for Item {0}. We require an Appointment Date and Referral to be defined to enable submission of a Medicare Claim", Item.InvoiceItemCode)
                                    Return -1
                                Else
                                    _ItemReferral = UOW.GetObjectByKey(Of vellaLix.Data.Referral)(newItem._Appointment.AppointmentReferralGUID.ReferralGUID)
                                End If
                            End If
                            ' We have an appointment and referral - now check that an Item hast not previouusly been claimed:

                            newItem._ItemDescriptionMBS = MBSItem.Description
                            ' The scheduled fee records the benefit chosen for the location type
                            ' above.
                            newItem._ScheduledFeeMBS = CDec(newItem.chargeAmount)
                            newItem._Referral = _ItemReferral

                            ' An empty string means the appointment has no earlier claim; any text
                            ' aborts the whole preparation.
                            Dim msg As String = AppointmentPreviouslyClaimed(newItem._Appointment)

                            If msg.Length > 0 Then
                                resultMessage = String.Format("Appointment {0} has already been claimed." & vbCrLf & "{1}", newItem._Appointment.AppointmentStartTime.ToString(), msg)
                                Return -1
                            End If

                            newItem._InvoiceGUID = invoice.GLGUID
                            newItem._InvoiceItem = Item
                            I = I + 1
                            newItem._ItemIndex = I

                            .Add(newItem)

                        End If
                    End If
                Next

            End With


            ' Check that referral has been found (or at least the one defined on the first Item
            If IsNothing(_ItemReferral) Then
                ' Reached when no item got this far, such as an invoice with no codes found in
                ' MBS.
                resultMessage = "No Referral defined for the Invoiced Appointment - a Referral to be defined to enable submission of a Medicare Claim."
                Return -1
            End If

            ' The referral date and provider come from the resolved referral; the period and
            ' provider types are fixed values.
            With referral
                .date = Format(_ItemReferral.ReferralDate, "yyyy-MM-dd")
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
    ''' Sends the prepared claim using the client certificate and returns 0 with the claim ID and
    ''' message, or -1 with the reasons.
    ''' </summary>
    Public Function ProcessDVA(ByVal Cert As Security.Cryptography.X509Certificates.X509Certificate, ByRef ResultMessage As String) As Integer

        Try

            ' Serialising Me makes every serialised member of this instance the request body; null
            ' and default values are left out, so members PrepareDVA never set are not sent.
            Dim json As String = JsonConvert.SerializeObject(Me, Formatting.Indented, New JsonSerializerSettings() With {
                .NullValueHandling = NullValueHandling.Ignore, .DefaultValueHandling = DefaultValueHandling.Ignore})

            ' BaseURL is used as a format string with APIVersion filling its placeholder, then the
            ' claim path and auth group are appended.
            Dim Result As String = POST(String.Format("{0}claim?auth_group={1}", String.Format(BaseURL, APIVersion), _authgroup), json, Cert)

            Dim wError As WebError = Nothing

            ' The raw text is checked for both substrings; if both appear anywhere, it is read as
            ' a WebError instead of a claim result.
            If Result.Contains("error") AndAlso Result.Contains("code") Then
                wError = JsonConvert.DeserializeObject(Of WebError)(Result)
            Else
                _claimResult = JsonConvert.DeserializeObject(Of ClaimingResults.ClaimResult)(Result)
            End If

            ' If deserialisation yields Nothing on the claim branch, wError is also Nothing, so
            ' the next line throws and the Catch supplies the message.
            If IsNothing(_claimResult) Then
                ResultMessage = wError.code & vbCrLf & wError.error
                Return -1
            End If

            Dim sb As New StringBuilder

            Dim ret As Integer

            ' A non-empty errors list takes precedence over status; only when there are no errors
            ' and status is not INVALID is the claim treated as accepted.
            If Not IsNothing(_claimResult.errors) AndAlso _claimResult.errors.Count > 0 Then
                sb.AppendLine("Claim not Processed: Errors were encountered")
                For Each e As ClaimingResults.errors In _claimResult.errors
                    sb.Append("Field in error: ")
                    sb.AppendLine(e.field)
                    sb.Append("Message: ")
                    sb.AppendLine(e.message)
                Next
                ret = -1

            ElseIf _claimResult.status = "INVALID" Then
                sb.AppendLine("Claim not Processed: Errors were encountered - Status = INVALID")
                sb.AppendLine(_claimResult.message)
                ret = -1

            Else
                sb.Append("ClaimID: ")
                sb.AppendLine(_claimResult.claimId.ToString)

                sb.Append("Message: ")
                sb.AppendLine(_claimResult.message)
                ret = 0
            End If

            ' A failed claim discards the unit of work's pending changes, while an accepted one is
            ' handed to RecordResult.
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

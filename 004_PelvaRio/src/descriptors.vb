Imports vellaLix.Data
Imports System.ComponentModel

''' <summary>
''' return the transaction for a user submitted Medicare Claim
''' </summary>
''' <remarks></remarks>
Public Class MedicareClaim
    Inherits MedicareBase


    ''' <summary>
    ''' The card object must exist before PrepareMedicare, which writes into it without creating
    ''' it.
    ''' </summary>
    Sub New()
        Me.type = "Medicare"
        patient.medicare = New medicareCard
    End Sub
#Region "Prepare Medicare Request"
    ''' <summary>
    ''' Prepare an OPV object for Medicare
    ''' </summary>
    ''' <param name="PaymentDetails">The current Payment attempt</param>
    ''' <param name="resultMessage">Result Message</param>
    ''' <returns>0 if OK, -1 otherwise</returns>
    ''' <remarks>Uses the current invoice and GL object</remarks>
    Public Function PrepareMedicare(ByVal PaymentDetails As PaymentDetails, ByRef resultMessage As String) As Integer

        Dim item As item
        Dim invoiceItem As vellaLix.Data.MBS

        Dim locationID As Integer
        Dim practiceLocation As vellaLix.Data.Locations
        Try
            Me.invoice = PaymentDetails.Invoice
            Me.payment = PaymentDetails.GLRecord

            'check that the patient Medicare is present
            If IsNothing(invoice.Client.DateOfBirth) OrElse invoice.Client.DateOfBirth.Equals(Nothing) Then
                ' The Equals test also rejects a date left at its default value, which
                ' IsNothing alone would not catch.
                resultMessage = "No Date of Birth entered for the Patient. Please add the Clients D.O.B. before attempting to process a claim."
                Return -1
            End If
            ' The number must be present and non-empty, but the reference is only checked for
            ' Nothing.
            If IsNothing(invoice.Client.MedicareNo) OrElse String.Empty.Equals(invoice.Client.MedicareNo) OrElse IsNothing(invoice.Client.MedicareReferenceNumber) Then
                resultMessage = "No Medicare Card entered for the Patient. Please add the Medicare Number and Reference before attempting to process a claim."
                Return -1
            End If
            'processing Allied Health payment
            Me.flags.accountPaid = True
            'today
            Me.flags.dateOfLodgement = Today

            'patient details
            With patient
                .dateOfBirth = Format(invoice.Client.DateOfBirth, "yyyy-MM-dd")
                With .medicare
                    .number = invoice.Client.MedicareNo
                    .ref = invoice.Client.MedicareReferenceNumber
                End With
                With .name
                    .family = invoice.Client.LastName
                    .first = invoice.Client.FirstName
                End With
            End With

            'Location details
            'get the linked MP Provider data
            locationID = invoice.GLLocationID
            ' GetProvider writes its own failure text into resultMessage, which is passed back
            ' unchanged.
            If GetProvider(locationID, resultMessage) = -1 Then
                Return -1
            End If
            With Me.location
                ' A missing location leaves the name unset without failing the claim.
                practiceLocation = UOW.GetObjectByKey(Of Locations)(locationID)
                If Not (IsNothing(practiceLocation)) Then
                    .name = practiceLocation.Location
                End If
            End With

            'items
            With Me.items
                Dim itemIndex As Integer = 0
                For Each invoiceToItem In invoice.InvoicesItems
                    ' Lines without an item code are skipped without error.
                    If Not (String.IsNullOrEmpty(invoiceToItem.InvoiceItemCode)) Then
                        item = New item
                        item._ItemDescriptionMP = invoiceToItem.InvoiceItemDescription  ' The Invoice Description in MP
                        item._ItemNettPriceMP = invoiceToItem.ItemNettPrice             ' The Nett Price in MP
                        invoiceItem = UOW.GetObjectByKey(Of vellaLix.Data.MBS)(invoiceToItem.InvoiceItemCode) ' The MBS code
                        ' Codes not found in the MBS table are skipped without error and do
                        ' not use up an index.
                        If Not (IsNothing(invoiceItem)) Then
                            item.itemNumber = invoiceItem.ItemNum
                            ' The charge is the invoice nett price, not the scheduled fee kept
                            ' below for comparison.
                            item.chargeAmount = item._ItemNettPriceMP

                            'check that we have an appointment
                            If IsNothing(invoiceToItem.Appointment) Then
                                resultMessage = String.Format("No Appointment defined for Item {0}. We require an Appointment Date and Referral to be defined to enable submission of a Medicare Claim", invoiceToItem.InvoiceItemCode)
                                Return -1
                            End If
                            ' If the appointment cannot be loaded, the date formatting below
                            ' throws and the Catch returns -1.
                            item._Appointment = UOW.GetObjectByKey(Of vellaLix.Data.Appointments)(invoiceToItem.Appointment.AppointmentGUID)
                            item.date = Format(item._Appointment.AppointmentDate, "yyyy-MM-dd")
                            item.time = Format(item._Appointment.AppointmentStartTime, "HH:mm")

                            'check that we have a referral
                            If IsNothing(Me._ItemReferral) Then
                                'is there one in the Appointment?
                                If IsNothing(item._Appointment.AppointmentReferralGUID) Then
                                    ' This can only fail for items before the first referral
                                    ' is found; once one is kept, an appointment without its
                                    ' own referral is accepted.
                                    resultMessage = String.Format("No Referral defined for Item {0}. We require an Appointment Date and Referral to be defined to enable submission of a Medicare Claim", invoiceToItem.InvoiceItemCode)
                                    Return -1
                                End If
                                ' The first referral found is kept for every later item and
                                ' for the claim-level referral below; the referrals of later
                                ' appointments are never read.
                                Me._ItemReferral = UOW.GetObjectByKey(Of vellaLix.Data.Referral)(item._Appointment.AppointmentReferralGUID.ReferralGUID)
                            End If

                            item._ItemDescriptionMBS = invoiceItem.Description      ' The MBS description from MP's Item
                            item._ScheduledFeeMBS = invoiceItem.Benefit85           ' The MBS Scheduled Fee from MBS's Item
                            item._Referral = Me._ItemReferral                       ' The Item Referral data

                            ' A non-empty string means the appointment was claimed before; it
                            ' holds the detail shown to the user.
                            Dim alreadyClaimed As String = AppointmentPreviouslyClaimed(item._Appointment)
                            If alreadyClaimed.Length > 0 Then
                                resultMessage = String.Format("Appointment {0} has already been claimed." & vbNewLine & "{1}", item._Appointment.AppointmentStartTime.ToString, alreadyClaimed)
                                Return -1
                            End If
                            item._InvoiceGUID = invoice.GLGUID                      ' The invoice Record
                            item._InvoiceItem = invoiceToItem                       ' The invoice Item
                            ' Indexes start at 1 and count only lines added to the claim. For
                            ' codes A, empty, B, the items sent are A = 1 and B = 2.
                            itemIndex += 1
                            item._ItemIndex = itemIndex                             ' The index number of the item in the original OPV
                            .Add(item)
                        End If
                    End If
                Next
            End With
            ' -- OK
            'referral
            'any Item referral will do
            If IsNothing(_ItemReferral) Then
                ' Also reached when every invoice line was skipped, since no referral was ever
                ' looked up.
                resultMessage = "No Referral defined for the Invoiced Appointment - a Referral to be defined to enable submission of a Medicare Claim."
                Return -1
            End If
            With Me.referral
                .date = Format(Me._ItemReferral.ReferralDate, "yyyy-MM-dd")
                .periodType = "S"
                .providerType = "G"
                .provider = Me._ItemReferral.Referrers.ReferrerProviderID
            End With

        Catch ex As Exception
            ' Any exception during preparation is reported as -1 with its message; items added
            ' before it stay in the list.
            resultMessage = ex.Message
            Return -1
        End Try
        resultMessage = "OK"
        Return 0
    End Function
#End Region


    ''' <summary>
    ''' Process a Medicare claim - submit prepared claim object
    ''' </summary>
    ''' <param name="Cert">Certificate for authentication</param>
    ''' <param name="ResultMessage">Message returned by the Payment Gateway</param>
    ''' <returns>0 if Committed, -1 if Failed</returns>
    ''' <remarks></remarks>
    Public Function ProcessMedicare(ByVal Cert As Security.Cryptography.X509Certificates.X509Certificate, ByRef ResultMessage As String) As Integer
        Dim json As String
        Dim response As String

        Try
            ' Both Ignore settings leave out every null property and every property still at
            ' its default or DefaultValue, so unset card, address and alias objects, zero
            ' postcodes, false adl flags and cleared charge amounts never reach the request.
            json = Newtonsoft.Json.JsonConvert.SerializeObject(Me, Newtonsoft.Json.Formatting.Indented, _
                                        New Newtonsoft.Json.JsonSerializerSettings() With
                                        { _
                                            .NullValueHandling = Newtonsoft.Json.NullValueHandling.Ignore, _
                                            .DefaultValueHandling = Newtonsoft.Json.DefaultValueHandling.Ignore _
                                            })
            ' BaseURL must hold a {0} placeholder for the API version and end where "claim"
            ' can be appended directly.
            response = POST(String.Format("{0}claim?auth_group={1}", String.Format(BaseURL, APIVersion), _authgroup), json, Cert)

            ' An empty or non-JSON response, or one that parses to Nothing, ends in the Catch
            ' and returns -1 with the exception text.
            _claimResult = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ClaimingResults.ClaimResult)(response)
            Dim s = New System.Text.StringBuilder
            Dim OK As Integer = 0
            ' Checks run in this order: any listed error, then an INVALID status, then no
            ' status with a zero claim id. Anything else, including a non-INVALID status with
            ' claim id 0, counts as accepted.
            If Not IsNothing(_claimResult.errors) AndAlso _claimResult.errors.Count > 0 Then
                s.AppendLine("Claim not Processed: Errors were encountered")
                For Each ce As ClaimingResults.errors In _claimResult.errors
                    s.Append("Field in error: ")
                    s.AppendLine(ce.field)
                    s.Append("Message: ")
                    s.AppendLine(ce.message)
                Next
                OK = -1
            ElseIf Not IsNothing(_claimResult.status) AndAlso _claimResult.status = "INVALID" Then
                s.AppendLine("Claim not Processed: Errors were encountered - Status = INVALID")
                s.AppendLine(_claimResult.message)
                OK = -1
            ElseIf IsNothing(_claimResult.status) AndAlso _claimResult.claimId = 0 Then
                s.Append("Message: ")
                s.AppendLine(_claimResult.message)
                OK = -1
            Else
                s.Append("ClaimID: ")
                s.AppendLine(_claimResult.claimId.ToString)
                s.Append("Message: ")
                s.AppendLine(_claimResult.message)
            End If
            ' Failure discards every pending change in the unit of work; success records the
            ' result instead. Exactly one of the two runs for each parsed response.
            If OK <> 0 Then
                'Rollback
                UOW.DropChanges()
            Else
                'Commit
                RecordResult()
            End If
            ResultMessage = s.ToString
            Return OK
        Catch ex As Exception
            ResultMessage = ex.Message
            Return -1
        End Try
    End Function
End Class

''' <summary>
''' Basic structure for all claims
''' </summary>
''' <remarks></remarks>
Public Class OPV

    ''' <summary>
    ''' Constructor - sets the type
    ''' </summary>
    ''' <param name="VerificationType">Medicare, DVA or VAA</param>
    ''' <remarks></remarks>
    Sub New(ByVal VerificationType As String)
        ' Only the card object matching the type is created; for any other type both stay
        ' Nothing and are left out of the JSON. A "DVA" patient gets no adl object.
        Select Case VerificationType
            Case "DVA"
                Me.patient.dva = New dva("")
            Case "Medicare"
                Me.patient.medicare = New medicareCard
        End Select
    End Sub
    Public Property type As String
    Public Property patient As patient = New patient
End Class
''' <summary>
''' return the transaction for a  Veterans Affairs claim
''' </summary>
''' <remarks></remarks>
Public Class VAAClaim
    Inherits MedicareBase

#Region "Properties"
    ''' <summary>
    ''' Holds the date of the last non-KM appointment handled so far, for KM items to reuse.
    ''' Being private, it is not serialized into the claim.
    ''' </summary>
    Private _serviceDate As String
#End Region
    ''' <summary>
    ''' The dva object is built with "VAA" so it gets an adl object; with no flags set that adl
    ''' is sent as an empty object, since all its members sit at their default values.
    ''' </summary>
    Sub New()
        Me.type = "VAA"
        patient.dva = New dva(Me.type)
    End Sub

#Region "Prepare VAA Request"
    ''' <summary>
    ''' Prepare an OPV object for a VAA claim
    ''' </summary>
    ''' <param name="PaymentDetails">The current Payment attempt</param>
    ''' <param name="resultMessage">Result Message</param>
    ''' <returns>0 if OK, -1 otherwise</returns>
    ''' <remarks>Uses the current invoice and GL object</remarks>
    Public Function PrepareVAA(ByVal PaymentDetails As PaymentDetails, ByRef resultMessage As String) As Integer

        Dim item As item
        Dim invoiceItem As DVAAlliedHealthItems

        Dim locationID As Integer
        Dim practiceLocation As vellaLix.Data.Locations
        Try
            Me.invoice = PaymentDetails.Invoice
            Me.payment = PaymentDetails.GLRecord

            ' Service type
            Me.flags.serviceType = "J"

            ' patient details
            With patient
                .dateOfBirth = Format(invoice.Client.DateOfBirth, "yyyy-MM-dd")
                .gender = invoice.Client.Gender
                With .name
                    .family = invoice.Client.LastName
                    .first = invoice.Client.FirstName
                End With
                .dva.number = invoice.Client.DVANumber
            End With

            'Location details
            'get the linked MP Provider data
            locationID = invoice.GLLocationID
            If GetProvider(locationID, resultMessage) = -1 Then
                Return -1
            End If
            With Me.location
                practiceLocation = UOW.GetObjectByKey(Of Locations)(locationID)
                If Not (IsNothing(practiceLocation)) Then
                    .name = practiceLocation.Location
                    ' The type is read later for KM lines. If the location is not found, type
                    ' stays unset and a KM line ends in the Catch.
                    .type = practiceLocation.LocationTypeCode
                End If
            End With

            'items
            With Me.items
                Dim itemIndex As Integer = 0
                For Each invoiceToItem In invoice.InvoicesItems
                    ' LOADING lines are never sent as claim items.
                    If Not (String.IsNullOrEmpty(invoiceToItem.InvoiceItemCode)) AndAlso Not (invoiceToItem.InvoiceItemCode.Equals("LOADING")) Then
                        item = New item
                        item._ItemDescriptionMP = invoiceToItem.InvoiceItemDescription  ' The Invoice Description in MP
                        item._ItemNettPriceMP = invoiceToItem.ItemNettPrice             ' The Nett Price in MP
                        invoiceItem = UOW.GetObjectByKey(Of DVAAlliedHealthItems)(invoiceToItem.InvoiceItemCode) ' The DVA code 
                        If Not (IsNothing(invoiceItem)) Then
                            item.itemNumber = invoiceItem.ItemNum
                            item.chargeAmount = item._ItemNettPriceMP
                            'check that we have an appointment
                            If Not invoiceToItem.InvoiceItemCode.Equals("KM") AndAlso IsNothing(invoiceToItem.Appointment) Then
                                ' KM lines are exempt from the appointment requirement; every
                                ' other line needs one.
                                resultMessage = String.Format("No Appointment defined for Item {0}. We require an Appointment Date and Referral to be defined to enable submission of a Medicare Claim", invoiceToItem.InvoiceItemCode)
                                Return -1
                            End If
                            'dont process if kilometers claiming
                            If Not invoiceToItem.InvoiceItemCode.Equals("KM") Then
                                item._Appointment = UOW.GetObjectByKey(Of Appointments)(invoiceToItem.Appointment.AppointmentGUID)
                                ' Each non-KM line overwrites the shared date, so it ends
                                ' holding the last appointment's date.
                                _serviceDate = Format(item._Appointment.AppointmentDate, "yyyy-MM-dd")
                                item.date = _serviceDate

                                'check that we have a referral
                                If IsNothing(Me._ItemReferral) AndAlso Not IsNothing(item._Appointment.AppointmentReferralGUID) Then
                                    'there is one in the Appointment
                                    Me._ItemReferral = UOW.GetObjectByKey(Of vellaLix.Data.Referral)(item._Appointment.AppointmentReferralGUID.ReferralGUID)
                                End If

                                ' Only non-KM lines are checked against earlier claims.
                                Dim alreadyClaimed As String = AppointmentPreviouslyClaimed(item._Appointment)
                                If alreadyClaimed.Length > 0 Then
                                    resultMessage = String.Format("Appointment {0} has already been claimed." & vbNewLine & "{1}", item._Appointment.AppointmentStartTime.ToString, alreadyClaimed)
                                    Return -1
                                End If

                                'referral
                                If Not IsNothing(_ItemReferral) Then
                                    ' A VAA claim does not require a referral; when none is
                                    ' found the claim-level referral is left empty and dropped
                                    ' from the JSON.
                                    With Me.referral
                                        .date = Format(Me._ItemReferral.ReferralDate, "yyyy-MM-dd")
                                        .periodType = "S"
                                        .providerType = "G"
                                        .provider = Me._ItemReferral.Referrers.ReferrerProviderID
                                    End With
                                End If
                            End If
                            'For KM items, type r - no kilometers but the claim is accepted
                            If invoiceToItem.InvoiceItemCode.Equals("KM") Then
                                ' A KM line is refused when the location type is "R".
                                If Me.location.type.Equals("R") Then
                                    resultMessage = "Cannot claim 'KM' travelled when Location Type is set to 'R' (Rooms)"
                                    Return -1
                                End If
                                ' The invoiced quantity of a KM line is sent as the distance.
                                item.distance = invoiceToItem.ItemQuantity
                                ' When a KM item comes before any other item, no service date
                                ' is known yet, so every non-KM line of the invoice is scanned
                                ' and the last one wins. For example, with KM, then A on day
                                ' 3, then B on day 5, the KM item gets day 5.
                                If String.IsNullOrEmpty(_serviceDate) Then
                                    For Each invItem As InvoicesItems In invoice.InvoicesItems
                                        If Not invItem.InvoiceItemCode = "KM" Then
                                            _serviceDate = Format(invItem.Appointment.AppointmentDate, "yyyy-MM-dd")
                                            item.date = _serviceDate
                                        End If
                                    Next
                                Else
                                    item.date = _serviceDate
                                End If
                                ' Setting the charge to Nothing leaves it out of the JSON, so
                                ' a KM line carries only its distance and date.
                                item.chargeAmount = Nothing

                            End If
                            item._ItemDescriptionMBS = invoiceItem.ItemDescription  ' The DVA description from MP's Item

                            ' There is no scheduled fee on the DVA item, so this copies the
                            ' charge: the invoice nett price for normal items, Nothing for KM.
                            item._ScheduledFeeMBS = item.chargeAmount
                            item._InvoiceGUID = invoice.GLGUID                      ' The invoice Record
                            item._InvoiceItem = invoiceToItem                       ' The invoice Item
                            ' Indexes start at 1 and count only lines added to the claim, KM
                            ' lines included.
                            itemIndex += 1
                            item._ItemIndex = itemIndex                             ' The index number of the item in the original OPV
                            .Add(item)
                        End If
                    End If
                Next
            End With
            ' -- OK
        Catch ex As Exception
            ' Any exception during preparation is reported as -1 with its message.
            resultMessage = ex.Message
            Return -1
        End Try
        resultMessage = "OK"
        Return 0
    End Function
#End Region
    ''' <summary>
    ''' Process a VAA claim - submit prepared claim object
    ''' </summary>
    ''' <param name="Cert">Certificate for authentication</param>
    ''' <param name="ResultMessage">Message returned by the Payment Gateway</param>
    ''' <returns>0 if Committed, -1 if Failed</returns>
    ''' <remarks></remarks>
    Public Function ProcessVAA(ByVal Cert As Security.Cryptography.X509Certificates.X509Certificate, ByRef ResultMessage As String) As Integer
        Dim json As String
        Dim response As String

        Try
            json = Newtonsoft.Json.JsonConvert.SerializeObject(Me, Newtonsoft.Json.Formatting.Indented, _
                                        New Newtonsoft.Json.JsonSerializerSettings() With
                                        { _
                                            .NullValueHandling = Newtonsoft.Json.NullValueHandling.Ignore, _
                                            .DefaultValueHandling = Newtonsoft.Json.DefaultValueHandling.Ignore _
                                            })
            response = POST(String.Format("{0}claim?auth_group={1}", String.Format(BaseURL, APIVersion), _authgroup), json, Cert)

            _claimResult = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ClaimingResults.ClaimResult)(response)
            Dim s = New System.Text.StringBuilder
            Dim OK As Integer = 0
            ' Same response handling as ProcessMedicare: errors, then INVALID, then no status
            ' with claim id 0; anything else is accepted.
            If Not IsNothing(_claimResult.errors) AndAlso _claimResult.errors.Count > 0 Then
                s.AppendLine("Claim not Processed: Errors were encountered")
                For Each ce As ClaimingResults.errors In _claimResult.errors
                    s.Append("Field in error: ")
                    s.AppendLine(ce.field)
                    s.Append("Message: ")
                    s.AppendLine(ce.message)
                Next
                OK = -1
            ElseIf Not IsNothing(_claimResult.status) AndAlso _claimResult.status = "INVALID" Then
                s.AppendLine("Claim not Processed: Errors were encountered - Status = INVALID")
                s.AppendLine(_claimResult.message)
                OK = -1
            ElseIf IsNothing(_claimResult.status) AndAlso _claimResult.claimId = 0 Then
                s.Append("Message: ")
                s.AppendLine(_claimResult.message)
                OK = -1
            Else
                s.Append("ClaimID: ")
                s.AppendLine(_claimResult.claimId.ToString)
                s.Append("Message: ")
                s.AppendLine(_claimResult.message)
            End If
            ' Failure discards every pending change in the unit of work; success records the
            ' result.
            If OK <> 0 Then
                'Rollback
                UOW.DropChanges()
            Else
                'Commit
                RecordResult()
            End If
            ResultMessage = s.ToString
            Return OK
        Catch ex As Exception
            ResultMessage = ex.Message
            Return -1
        End Try
    End Function
End Class

Public Class pathology

    ''' <summary>
    ''' Date and time the sample was accessioned by the laboratory
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property accessionDateTime As String

    ''' <summary>
    ''' Date and time the sample was collected for analysis
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property collectionDateTime As String

End Class

''' <summary>
''' A postcode of 0 matches the default and is left out of the JSON, as are unset lines and
''' locality.
''' </summary>
Public Class address
    ''' <summary>
    ''' 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property locality As String

    ''' <summary>
    ''' 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DefaultValue(0)> Public Property postcode As Integer

    ''' <summary>
    ''' 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property line1 As String

    ''' <summary>
    ''' 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property line2 As String

End Class

Public Class adl
    ''' <summary>
    ''' Mark this for cognitive or behavioral disabilities
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DefaultValue(False)> Public Property cognitiveBehavioralInd As Boolean

    ''' <summary>
    ''' Mark this for eating disabilities
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DefaultValue(False)> Public Property eatingInd As Boolean

    ''' <summary>
    ''' Mark this for personal hygene disabilities
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DefaultValue(False)> Public Property personalHygieneInd As Boolean

    ''' <summary>
    ''' Mark this for toileting or continence disabilities
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DefaultValue(False)> Public Property toiletingContinenceInd As Boolean

    ''' <summary>
    ''' A tool value of 0 matches the default and is left out of the JSON.
    ''' </summary>
    <DefaultValue(0)> Public Property tool As Integer

    ''' <summary>
    ''' Mark this for mobility disabilities
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DefaultValue(False)> Public Property transferMobilityInd As Boolean

End Class

Public Class concession
    ''' <summary>
    ''' The concession card number
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property entitlementId As String

End Class
#Region "Forms of Ownership for Patient"
''' <summary>
''' Defines the Patient object when DVA or VAA
''' </summary>
''' <remarks></remarks>
Public Class dva
    Sub New(ByVal ClaimType As String)
        If ClaimType = "VAA" Then
            Me.adl = New adl
        End If
    End Sub

    ''' <summary>
    ''' The DVA card number
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property number As String

    ''' <summary>
    ''' The nature of the Clients disability
    ''' </summary>
    ''' <value></value>
    ''' <returns>Only used for 'VAA', not 'DVA' and Not 'Medicare'</returns>
    ''' <remarks></remarks>
    Public Property disability As String

    ''' <summary>
    ''' The nature of the Clients disability
    ''' </summary>
    ''' <value></value>
    ''' <returns>Only used for 'VAA', not 'DVA' and Not 'Medicare'</returns>
    ''' <remarks></remarks>
    Public Property disabilityInd As String


    ''' <summary>
    ''' 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property adl As adl

End Class

''' <summary>
''' Defines the Patient object when 'Medicare'
''' </summary>
''' <remarks></remarks>
Public Class medicareCard
    ''' <summary>
    ''' The Medicare card number
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property number As String

    ''' <summary>
    ''' The Medicare card reference
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ref As String

End Class
#End Region
''' <summary>
''' The second name is never set by the claim builders, so it stays Nothing and is left out.
''' </summary>
Public Class name
    ''' <summary>
    ''' Name - first naem
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property first As String

    ''' <summary>
    ''' Name - last name
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property family As String

    ''' <summary>
    ''' Name - second name
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property second As String

End Class

''' <summary>
''' Only the name is created here; the card, alias and address objects stay Nothing until a
''' claim class sets them.
''' </summary>
Public Class patient
    Sub New()
        name = New name
    End Sub
    ''' <summary>
    ''' The patients D.O.B.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property dateOfBirth As String

    ''' <summary>
    ''' The patient name
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property name As name

    ''' <summary>
    ''' The patients Medicare Card details
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property medicare As medicareCard

    ''' <summary>
    ''' The patients DVA Card details
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property dva As dva

    ''' <summary>
    ''' The patients known names
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property [alias] As [alias]

    ''' <summary>
    ''' Address info ?
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property address As address

    Private _gender As String
    ''' <summary>
    ''' Client Gender
    ''' </summary>
    ''' <value>1 = Male, 2 = Female, M = Male, F = Female</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property gender As String
        Get
            ' Reading the value also rewrites it, so "1" and "2" are stored as "M" and "F"
            ' from the first read on. Any other value, including Nothing, is returned
            ' unchanged.
            Select Case _gender
                Case "1"
                    _gender = "M"
                Case "2"
                    _gender = "F"
            End Select
            Return _gender
        End Get
        Set(value As String)
            _gender = value
        End Set
    End Property

End Class

Public Class [alias]
    ''' <summary>
    ''' Patient Name - Last name
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property family As String

    ''' <summary>
    ''' Patient Name - first name
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property first As String

End Class

' Collects a payment or claim against a client's invoice and sends it to the matching processor,
' chosen by the GUID picked in the payment type lookup. The constructors fill the lookups and set
' a starting amount from the invoice, and changing the payment type recalculates the amount, item
' count and messages, and whether OK is allowed. On OK, SetPaydetails copies the controls into a
' PaymentDetails that shares the form's unit of work, then the chosen path runs: the EFTPOS
' terminal, Main.ProcessClaim, or the health-fund claim. A failed claim drops the unit of work's
' pending changes, and EFTPOS results arrive later through PaymentComplete.
Imports System.Configuration
Imports vellaLix.MPPresenter
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports DevExpress.Data.Filtering
Imports PelvaRio
Imports TelriRa

Namespace vellaLix.UI
Public Class PaymentProcessing
    Implements IPaymentProcessing
    Implements IPaymentView_Base


#Region "Declarations"
    ''' <summary>
    ''' Built lazily by the payDetails property, so it always uses the same unit of work as the
    ''' invoice or payment records.
    ''' </summary>
    Dim _payDetails As PaymentDetails
    Private _invoice As GeneralLedger
    Private _payment As GeneralLedger
    Private presenter As PaymentProcessingPresenter
    ''' <summary>
    ''' Reached through the UOW property, which takes the session of the passed-in records or
    ''' creates its own on first use.
    ''' </summary>
    Private _uOW As UOWBPA


    ''' <summary>
    ''' The fixed GUIDs below are compared with the payment type lookup's EditValue (its
    ''' PaymentTypeGUID column) to choose both the UI setup and the processing path.
    ''' </summary>
    Private ReadOnly CREDIT_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222222")
    Private ReadOnly EFTPOS_GUID As Guid = New Guid("11111111-1111-1111-1111-111111111111")
    Private ReadOnly HEALTHFUND_GUID As Guid = New Guid("11111111-1111-1111-1111-111111111112")
    Private ReadOnly BULKBILL_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222223")
    Private ReadOnly DVA_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222225")
    Private ReadOnly VAA_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222226")
    Private ReadOnly MEDICARE_GUID As Guid = New Guid("22222222-2222-2222-2222-222222222224")

    ''' <summary>
    ''' Shown in lblClaimItemDetails when the summed benefit differs from the balance; it is
    ''' appended after the per-item lines, not put in their place.
    ''' </summary>
    Private Const ClaimFeeMismatch As String = "<b>BulkBill or DVA require that the Claim Amount equals the MBS Fee.</b></br>" &
                                                      "Claim - Price/Claim amount mismatch"

    ''' <summary>
    ''' Set from the lookup during SetPaydetails and again in btnOK_Click, so it holds the last
    ''' method submitted.
    ''' </summary>
    Public paymentMethod As Guid

    Private _clientGUID As Guid
    ''' <summary>
    ''' Backs the Payment property and is not read anywhere else in this class.
    ''' </summary>
    Private _PaymentToRemove As GeneralLedger

#End Region

#Region "Constructors"
    ''' <summary>
    ''' Builds the form from a claim type name; only "Medicare" gets the patient-claim layout, and
    ''' that branch reads _invoice without a null check, so InvoiceRecord must be supplied for it.
    ''' </summary>
    Public Sub New(ClientID As Guid, ClaimType As String, PaymentRecord As GeneralLedger, InvoiceRecord As GeneralLedger)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        StartPosition = FormStartPosition.CenterScreen
        Icon = My.Resources.bpa

        ' If both records are given, the payment's session is assigned second and wins.
        If Not IsNothing(InvoiceRecord) Then
            UOW = InvoiceRecord.Session
        End If
        If Not IsNothing(PaymentRecord) Then
            UOW = PaymentRecord.Session
        End If

        ' Left as Guid.Empty unless the claim type is "Medicare"; the Case Else path passes that
        ' empty value to Init, so btnOK_Click rejects the form until a type is chosen.
        Dim _PType As Guid
        Select Case ClaimType
            Case "Medicare"
                _PType = MEDICARE_GUID
                ClientGUID = ClientID
                _invoice = InvoiceRecord
                _payment = PaymentRecord
                ' The payment type is locked to MEDICARE_GUID, and the method and balance rows are
                ' hidden, so only the charge amount and the practitioner and location can be
                ' changed.
                ddPaymentType1.Properties.ReadOnly = True
                Text = "Process Patient Claim"
                lciPaymentAmount1.Text = "Charge Amount"
                lciPaymentMethod1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBalance.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ddPractitioner.EditValue = _invoice.GLPractitionerID
                ddLocation.EditValue = _invoice.GLLocationID
                ' Setting EditValue fires ddPaymentTypes_EditValueChanged, so the Medicare item
                ' scan in ProcessPaymentTypeChange runs here, while the form is still being built.
                ddPaymentType1.EditValue = _PType
                PractitionerList = My.MyApplication.PractitionerList
                LocationList = My.MyApplication.LocationList
                Exit Select

            Case Else
                lciPatientClaim.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Init(ClientID, _PType, PaymentRecord, InvoiceRecord)
        End Select

    End Sub
    ''' <summary>
    ''' Builds the form for a known payment type GUID; glLocationID is used only when no invoice is
    ''' passed.
    ''' </summary>
    Public Sub New(ClientID As Guid, PaymentType As Guid, PaymentRecord As GeneralLedger, InvoiceRecord As GeneralLedger, Optional glLocationID As Integer? = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        StartPosition = FormStartPosition.CenterScreen
        Icon = My.Resources.bpa

        Init(ClientID, PaymentType, PaymentRecord, InvoiceRecord, glLocationID)
        lciPatientClaim.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

    End Sub
    ''' <summary>
    ''' Shared setup: it picks the unit of work, fills the practitioner and location lists, and then
    ''' either prefills from the invoice or sets defaults for a payment without an invoice.
    ''' </summary>
    Private Sub Init(ClientID As Guid, PaymentType As Guid, PaymentRecord As GeneralLedger, InvoiceRecord As GeneralLedger, Optional glLocationID As Integer? = Nothing)
        If Not IsNothing(InvoiceRecord) Then
            UOW = InvoiceRecord.Session
        End If
        If Not IsNothing(PaymentRecord) Then
            UOW = PaymentRecord.Session
        End If

        ClientGUID = ClientID

        PractitionerList = My.MyApplication.PractitionerList
        LocationList = My.MyApplication.LocationList

        If Not IsNothing(InvoiceRecord) Then

            lciBalance.RestoreFromCustomization()
            _invoice = InvoiceRecord
            txtBalance.EditValue = _invoice.InvoiceBalanceOwing
            ' Where the invoice has health-fund claims, only the gap is suggested. For example, a
            ' balance owing of 120 with a gap total of 30 prefills 30.
            txtAmount1.EditValue = If(_invoice.HealthFundClaims.Count > 0, _invoice.InvoiceGapTotal, _invoice.InvoiceBalanceOwing)
            ddPractitioner.EditValue = _invoice.GLPractitionerID
            ddLocation.EditValue = _invoice.GLLocationID

            ' This Warning rule (amount <= balance) is replaced by the Critical equality rule in
            ' ValidateValues, or removed in the Case Else path of ProcessPaymentTypeChange.
            Dim validateBalance As New CompareAgainstControlValidationRule
            validateBalance.CompareControlOperator = CompareControlOperator.LessOrEqual
            validateBalance.Control = txtBalance
            validateBalance.ErrorText = "Payment Amount must be less than or equal to Balance"
            validateBalance.ErrorType = ErrorType.Warning
            DxValidationProvider1.SetValidationRule(txtAmount1, validateBalance)


        Else
            _payment = PaymentRecord
            ' With no invoice, the balance is zero and hidden; the claim checks that compare
            ' against txtBalance then only matter for claim types.
            txtBalance.EditValue = 0
            lciBalance.HideToCustomization()
            Dim _client As Client = UOW.GetObjectByKey(Of Client)(ClientGUID)
            ' Falls back to the first practitioner in the application list when the client has
            ' none, has 0, or when only one practitioner exists.
            If IsNothing(_client.ClientPractitionerID) OrElse _client.ClientPractitionerID = 0 OrElse My.MyApplication.PractitionerList.Count = 1 Then
                ddPractitioner.EditValue = My.MyApplication.PractitionerList(0).UserID
            Else
                ddPractitioner.EditValue = _client.ClientPractitionerID
            End If

            ' No location passed means the current user's location is used.
            If IsNothing(glLocationID) Then
                ddLocation.EditValue = My.MyApplication.MPS.UserCurrentLocation
            Else
                ddLocation.EditValue = glLocationID.Value
            End If
        End If

        ' Assigned last, so the EditValueChanged handler sees the invoice, balance and amount
        ' already set.
        ddPaymentType1.EditValue = PaymentType
    End Sub
#End Region

    ''' <summary>
    ''' Created on first read with the form's unit of work; btnCancel_Click sets it to Nothing, so a
    ''' later read would start a fresh instance.
    ''' </summary>
    Public Property payDetails() As PaymentDetails
        Get
            If IsNothing(_payDetails) Then
                _payDetails = New PaymentDetails(UOW)
            End If
            Return _payDetails
        End Get
        Set(ByVal value As PaymentDetails)
            _payDetails = value
        End Set
    End Property

#Region "Interface"
    ''' <summary>
    ''' Binds the payment type lookup so that EditValue is the PaymentTypeGUID compared with the
    ''' GUID fields above.
    ''' </summary>
    WriteOnly Property PaymentTypeList As XPCollection(Of PaymentTypes) Implements IPaymentProcessing.PaymentTypeList
        Set(ByVal value As XPCollection(Of PaymentTypes))
            ddPaymentType1.Properties.DataSource = value
            ddPaymentType1.Properties.ValueMember = "PaymentTypeGUID"
            ddPaymentType1.Properties.DisplayMember = "PaymentType"
        End Set
    End Property
    WriteOnly Property LocationList As XPCollection(Of Locations) Implements IPaymentProcessing.LocationList
        Set(ByVal value As XPCollection(Of Locations))
            ddLocation.Properties.DataSource = value
            ddLocation.Properties.ValueMember = "LocationID"
            ddLocation.Properties.DisplayMember = "Location"
        End Set
    End Property

    WriteOnly Property PractitionerList As XPCollection(Of Users) Implements IPaymentProcessing.PractitionerList
        Set(value As XPCollection(Of Users))
            ddPractitioner.Properties.DataSource = value
            ddPractitioner.Properties.ValueMember = "UserID"
            ddPractitioner.Properties.DisplayMember = "UserFirstLastName"
        End Set
    End Property

    ''' <summary>
    ''' Used by SetPaydetails and Init to load the Client from the unit of work.
    ''' </summary>
    Public Property ClientGUID As Guid Implements IPaymentProcessing.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(value As Guid)
            _clientGUID = value
        End Set
    End Property


    ''' <summary>
    ''' Validates the inputs in order and stops at the first failure, then builds payDetails and
    ''' dispatches on the payment type. Only the claim and credit paths fall through to the shared
    ''' OK/Cancel handling at the end.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

#Region "No amount entered"
        ' An empty or zero amount is rejected before the sign check below.
        If CType(txtAmount1.EditValue, String) = String.Empty OrElse CType(txtAmount1.EditValue, Decimal) = 0 Then
            XtraMessageBox.Show("Please enter an Amount", "No amount specified", MessageBoxButtons.OK)
            Exit Sub
        End If
#End Region

#Region "Invalid Amount Entered"
        If CType(txtAmount1.EditValue, Decimal) <= 0 Then
            XtraMessageBox.Show("Please enter positive Amount", "Negative amount specified", MessageBoxButtons.OK)
            Exit Sub
        End If
#End Region

        If ddPaymentType1.EditValue Is Nothing OrElse ddPaymentType1.EditValue.Equals(Guid.Empty) Then
            XtraMessageBox.Show("Please select a Payment Method", "Payment Creation", MessageBoxButtons.OK)
            Exit Sub
        End If

        If ddLocation.EditValue Is Nothing Then
            XtraMessageBox.Show("Please select a Location", "Payment Creation", MessageBoxButtons.OK)
            Exit Sub
        End If

        If ddPractitioner.EditValue Is Nothing Then
            XtraMessageBox.Show("Please select a Practitioner", "Payment Creation", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' For VAA, DVA and BULKBILL the amount may not exceed the balance. For example, an amount
        ' of 90 against a balance of 80 is refused here.
        If PaymentMethodIsClaimType(CType(ddPaymentType1.EditValue, Guid)) AndAlso CType(txtAmount1.EditValue, Decimal) > CType(txtBalance.EditValue, Decimal) Then
            XtraMessageBox.Show("Claim Amount is greater than the Item Charge", "Invalid Claim", MessageBoxButtons.OK)
            Exit Sub
        End If

        If CType(ddPaymentType1.EditValue, Guid) = HEALTHFUND_GUID Then

            ' A health-fund claim is allowed only while nothing has been paid off the invoice,
            ' that is, while GLAmount still equals InvoiceBalanceOwing; this matches the check in
            ' ProcessPaymentTypeChange.
            If Not IsNothing(_invoice) AndAlso _invoice.GLAmount <> _invoice.InvoiceBalanceOwing Then
                XtraMessageBox.Show("A HealthPoint Claim has already been lodged for this invoice. Please choose another payment option.", "Invalid Payment Method", MessageBoxButtons.OK)
                Exit Sub
            End If
        End If

        Dim ClaimStatus As String = ""
        ' Must run before dispatch, because every path reads payDetails, and it attaches the
        ' client to a GeneralLedger record in the shared unit of work.
        SetPaydetails()
        paymentMethod = CType(ddPaymentType1.EditValue, Guid)
        Dim MedicareEnquiries As String = "Medicare Online Result Information "
        Dim result As Integer = 0

        Dim _paymentType As Guid = CType(ddPaymentType1.EditValue, Guid)

        Select Case _paymentType
            Case EFTPOS_GUID
                ' The form stays open after the purchase call; it closes in PaymentComplete when
                ' an "approved" or "cancelled" result is reported.
                ProcessEftpos(payDetails)
                Exit Sub
            Case MEDICARE_GUID

                ' ProcessClaim returns 0 on success and fills ClaimStatus with the message shown;
                ' a non-zero result drops the pending changes in the block after the Select.
                result = Main.ProcessClaim(payDetails, ClaimStatus)
                If result <> 0 Then
                    XtraMessageBox.Show(ClaimStatus, MedicareEnquiries, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    XtraMessageBox.Show(ClaimStatus, MedicareEnquiries, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Case BULKBILL_GUID
                result = Main.ProcessClaim(payDetails, ClaimStatus)
                If result <> 0 Then
                    XtraMessageBox.Show(ClaimStatus, MedicareEnquiries & "(BulkBill)", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    XtraMessageBox.Show(ClaimStatus, MedicareEnquiries & "(BulkBill)", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Case DVA_GUID
                result = Main.ProcessClaim(payDetails, ClaimStatus)
                If result <> 0 Then
                    XtraMessageBox.Show(ClaimStatus, MedicareEnquiries & "(DVA)", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    XtraMessageBox.Show(ClaimStatus, MedicareEnquiries & "(DVA)", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Case VAA_GUID
                result = Main.ProcessClaim(payDetails, ClaimStatus)
                If result <> 0 Then
                    XtraMessageBox.Show(ClaimStatus, MedicareEnquiries & "(VAA)", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    XtraMessageBox.Show(ClaimStatus, MedicareEnquiries & "(VAA)", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If


            ' No processing is done for credit, so result stays 0 and the code below returns OK.
            Case CREDIT_GUID

            Case HEALTHFUND_GUID
                ' Only the first health-fund claim on the invoice is checked for an earlier
                ' approval; this path reads _invoice, so it needs an invoice.
                Dim hClaim As HealthFundClaims = Nothing
                If _invoice.HealthFundClaims.Count > 0 Then
                    hClaim = _invoice.HealthFundClaims(0)
                End If

                If Not IsNothing(hClaim) Then
                    If hClaim.ClaimStatus.ToUpper = "APPROVED" Then
                        ' Uses the transaction time when it is set, otherwise the settlement time.
                        Dim _SettlementDate As String = If(hClaim.TransactionDateTime <> DateTime.MinValue, hClaim.TransactionDateTime.ToString("dd/MM/yyyy HH:mm"), hClaim.SettlementDateTime.ToString("dd/MM/yyyy HH:mm"))
                        Dim dr = XtraMessageBox.Show("The claim has been submitted on " & _SettlementDate & vbCrLf &
                            "Do you want to submit again?", "Health Point Claim (Tyro)", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                        ' Both No and Cancel abandon the submission; setting DialogResult on a
                        ' modal form closes it.
                        If dr <> System.Windows.Forms.DialogResult.Yes Then
                            DialogResult = System.Windows.Forms.DialogResult.Cancel
                            Exit Sub
                        End If
                    End If
                End If

                ' The merchant ID comes from the selected practitioner through the shared
                ' GetMerchantID overload. This path exits without DropChanges or a voucher.
                result = TyroHealthPoint.ProcessClaim(GetMerchantID(CType(ddPractitioner.EditValue, Integer)), My.MyApplication.MPS.TyroTerminalID, _invoice, ClaimStatus, False)
                If result = 0 Then
                    DialogResult = System.Windows.Forms.DialogResult.OK
                Else
                    DialogResult = System.Windows.Forms.DialogResult.Cancel

                End If
                Exit Sub

        End Select

        ' Reached by the MEDICARE, BULKBILL, DVA, VAA and CREDIT paths. A voucher is printed only
        ' for the claim types in PaymentMethodIsClaimType, so Medicare success prints none.
        If result = 0 Then
            If PaymentMethodIsClaimType(payDetails.Method) Then
                PrintVoucher(payDetails.GLRecord, payDetails.Invoice)
            End If
            DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            UOW.DropChanges()
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
        Close()

    End Sub

    ''' <summary>
    ''' Copies the form's current values into payDetails, reusing the passed payment record or
    ''' creating a new GeneralLedger in the same unit of work.
    ''' </summary>
    Private Sub SetPaydetails()

        With payDetails
            .Amount = CType(txtAmount1.EditValue, Decimal)
            .Method = CType(ddPaymentType1.EditValue, Guid)
            paymentMethod = CType(ddPaymentType1.EditValue, Guid)
            .TransactionType = Data.TransactionType.Bank
            .Invoice = _invoice
            .PayMethodName = GetPayMethod(.Method)
            If Not IsNothing(_payment) Then
                .GLRecord = _payment
            Else
                .GLRecord = New GeneralLedger(UOW)
            End If

            If Not IsNothing(.GLRecord) Then
                .GLRecord.Client = UOW.GetObjectByKey(Of Client)(ClientGUID)
            End If

            .PractitionerID = CType(ddPractitioner.EditValue, Integer)
            .LocationID = CType(ddLocation.EditValue, Integer)

            ' The entry type comes from the invoice's paid-by entry type when there is an invoice,
            ' otherwise from the client on the ledger record.
            If Not IsNothing(.Invoice) Then
                .ClientEntryTypeID = _invoice.GLPaidByClientEntryTypeID
            ElseIf Not IsNothing(.GLRecord) Then
                .ClientEntryTypeID = .GLRecord.Client.ClientEntryTypeID
            End If
            .ProcessedBy = My.MyApplication.CurrentUser.UserID
            ' Uses the instance overload, which looks up the practitioner in the form's own unit
            ' of work.
            .MID = GetMerchantID()
            .TID = My.MyApplication.MPS.TyroTerminalID
        End With
    End Sub

    ''' <summary>
    ''' Medicare is not included, so a Medicare claim skips both the amount-over-balance check and
    ''' voucher printing.
    ''' </summary>
    Private Function PaymentMethodIsClaimType(method As Guid) As Boolean
        Return method = VAA_GUID Or method = DVA_GUID Or method = BULKBILL_GUID
    End Function

    Private Sub PrintVoucher(payment As GeneralLedger, invoice As GeneralLedger)
        Dim _voucher As VoucherPrint = New VoucherPrint(payment, invoice)
        _voucher.PrintVoucher()
    End Sub

    ''' <summary>
    ''' Maps the payment type GUID to a PayMethod; for any other GUID, such as CREDIT_GUID or
    ''' HEALTHFUND_GUID, the function ends without a Return and yields the enum's default value.
    ''' </summary>
    Private Function GetPayMethod(method1 As Guid) As PayMethod

        Select Case method1
            Case BULKBILL_GUID
                Return PayMethod.BULKBILL
            Case MEDICARE_GUID
                Return PayMethod.MEDICARE
            Case DVA_GUID
                Return PayMethod.DVA
            Case VAA_GUID
                Return PayMethod.VETERANS
            Case EFTPOS_GUID
                Return PayMethod.EFTPOS
        End Select

    End Function

    Public ReadOnly Property SetAsPreferredType As Boolean Implements IPaymentView_Base.SetAsPreferredType
        Get
            Return chkSetAsPreferred.Checked
        End Get
    End Property

    Public ReadOnly Property TyroAvailable As Boolean

        Get
            Return CalteBex.Config.TyroEftposAvailable()

        End Get
    End Property

    ''' <summary>
    ''' Created on the default XPO data layer only when no record session was assigned first, so
    ''' constructors must set it before anything reads payDetails.
    ''' </summary>
    Public Property UOW() As UOWBPA Implements IPaymentView_Base.UOW
        Get
            If IsNothing(_uOW) Then
                _uOW = New UOWBPA(XpoDefault.DataLayer)
            End If

            Return _uOW
        End Get
        Set(ByVal value As UOWBPA)
            _uOW = value
        End Set
    End Property

#End Region

#Region "Form Events"
    ''' <summary>
    ''' The presenter is created at load time, after the constructor has already filled the
    ''' controls.
    ''' </summary>
    Private Sub InvoicePaymentMethod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        presenter = New PaymentProcessingPresenter(Me)
        ddPaymentType1.Select()
    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        payDetails = Nothing
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub


    Private Sub ddPaymentTypes_EditValueChanged(sender As Object, e As EventArgs) Handles ddPaymentType1.EditValueChanged
        ProcessPaymentTypeChange()
    End Sub

    ''' <summary>
    ''' Rebuilds the amount, prompts, item count and claim message for the selected payment type.
    ''' The OK button is first enabled, then disabled at the end if any check set disableOkButton.
    ''' </summary>
    Private Sub ProcessPaymentTypeChange()

        txtAmount1.Enabled = True
        btnOK.Enabled = True

        Dim disableOkButton As Boolean = False

        DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        ' Clears any error left by a previous type's validation rule before the new type sets its
        ' own.
        DxValidationProvider1.RemoveControlError(txtAmount1)

        If Not IsNothing(ddPaymentType1.EditValue) Then
            Dim claimFailMessage As String
            Dim MBSNotFoundMessage As String = $"<b>No Claimable Items have been found in this Invoice.</b>{vbCrLf}Cannot forward a Claim to Medicare Online.{vbCrLf}{vbCrLf}"
            Dim _paymentType = CType(ddPaymentType1.EditValue, Guid)

            claimFailMessage = ""

            Select Case _paymentType

                Case EFTPOS_GUID
                    txtAmount1.Properties.NullText = "Enter Amount"
                    txtAmount1.Properties.NullValuePrompt = "Enter Amount"
                    lciItemCount.HideToCustomization()

                ' The amount is read-only and rebuilt from zero by adding one line per claimable
                ' item. Items with no Items record are skipped, as are items whose claim history
                ' is already PROCESSED or COMPLETE.
                Case MEDICARE_GUID, BULKBILL_GUID
                    txtAmount1.Enabled = False
                    txtAmount1.EditValue = 0

                    txtAmount1.Properties.NullText = "Benefit Amount"
                    txtAmount1.Properties.NullValuePrompt = "Benefit Amount"

                    Dim itemCount As Integer = 0
                    If IsNothing(_invoice) Then
                        claimFailMessage &= "<b>Cannot make a Medicare Online Claim without an Invoice</b></br>" & vbCrLf
                    Else
                        For Each i As InvoicesItems In _invoice.InvoicesItems
                            Dim item = UOW.FindObject(Of Items)(Items.Fields.ItemCode = i.InvoiceItemCode)
                            If Not IsNothing(item) Then
                                'Check to see whether this item is already in a Claim
                                Dim _claim As MedicareClaimHistory = UOW.FindObject(Of MedicareClaimHistory)(MedicareClaimHistory.Fields.InvoiceItem = i.InvoiceItemGUID)
                                If _claim Is Nothing OrElse Not (_claim.ClaimStatus = "PROCESSED" Or _claim.ClaimStatus = "COMPLETE") Then

                                    Dim mbsItem As MBS = UOW.GetObjectByKey(Of MBS)(item.ItemCode)
                                    If Not IsNothing(mbsItem) Then
                                        itemCount += 1
                                        ' Bulk bill adds the MBS 85% benefit, while Medicare adds
                                        ' the invoice line's nett price. For example, two
                                        ' bulk-bill items with benefits of 40 and 35 give 75.
                                        If ddPaymentType1.EditValue.Equals(BULKBILL_GUID) Then
                                            txtAmount1.EditValue = CType(txtAmount1.EditValue, Decimal) + CType(mbsItem.Benefit85, Decimal)
                                        Else
                                            txtAmount1.EditValue = CType(txtAmount1.EditValue, Decimal) + i.ItemNettPrice
                                        End If
                                        claimFailMessage &= $"{mbsItem.ItemNum} Schedule Fee: {String.Format("{0:C}", mbsItem.ScheduleFee)} Benefit 85%: {String.Format("{0:C}", mbsItem.Benefit85)}{vbCrLf}{vbCrLf}"

                                    Else
                                        ' An item that exists in Items but has no MBS record
                                        ' blocks the claim, yet the loop goes on so every item is
                                        ' listed.
                                        claimFailMessage &= "<b>There is an unrecognised item in the Invoice Items</b></br>" & vbCrLf &
                                                            "<b>All Items must have a Medicare Item Code</b>" & vbCrLf
                                        disableOkButton = True
                                    End If
                                End If
                            End If

                        Next
                    End If
                    If itemCount = 0 Then
                        claimFailMessage &= MBSNotFoundMessage
                        disableOkButton = True
                    Else
                        lciItemCount.Text = $"Items: {itemCount}"
                    End If

                    ' Only bulk bill needs the exact match. In the example above, 75 against a
                    ' balance of 80 disables OK and adds the Critical equality rule.
                    If ddPaymentType1.EditValue.Equals(BULKBILL_GUID) AndAlso IsClaimFeeMismatch() Then
                        disableOkButton = True
                        claimFailMessage &= ClaimFeeMismatch
                        ValidateValues()
                    End If

                ' DVA allied claims total each item's DVA fee; unlike the MBS branch, the fee
                ' match is checked without regard to the type.
                Case VAA_GUID
                    txtAmount1.Enabled = False
                    txtAmount1.EditValue = 0

                    txtAmount1.Properties.NullText = "Benefit Amount"
                    txtAmount1.Properties.NullValuePrompt = "Benefit Amount"

                    Dim itemCount As Integer = 0
                    If IsNothing(_invoice) Then
                        claimFailMessage &= "<b>Cannot make a DVA (Allied) Claim without an Invoice</b></br>" & vbCrLf
                    Else
                        For Each InvItem In _invoice.InvoicesItems
                            ' get item via invoice item code

                            Dim item = UOW.FindObject(Of Items)(Items.Fields.ItemCode = InvItem.InvoiceItemCode)

                            If Not IsNothing(item) Then
                                'Check to see whether this item is already in a Claim
                                Dim _claim As MedicareClaimHistory = UOW.FindObject(Of MedicareClaimHistory)(MedicareClaimHistory.Fields.InvoiceItem = InvItem.InvoiceItemGUID)
                                If _claim Is Nothing OrElse Not (_claim.ClaimStatus = "PROCESSED" Or _claim.ClaimStatus = "COMPLETE") Then
                                    Dim DVAAlliedHealthItem As DVAAlliedHealthItems = UOW.GetObjectByKey(Of DVAAlliedHealthItems)(item.ItemCode)

                                    If Not IsNothing(DVAAlliedHealthItem) Then
                                        itemCount += 1
                                        txtAmount1.EditValue = CType(txtAmount1.EditValue, Decimal) + DVAAlliedHealthItem.Fee
                                        claimFailMessage &= $"{DVAAlliedHealthItem.ItemNum} Schedule Fee: {String.Format("{0:C}", DVAAlliedHealthItem.Fee)}{vbCrLf}{vbCrLf}"

                                        ' A "KM" line's sell total is taken off the displayed
                                        ' balance, so the equality check compares fees against the
                                        ' balance less that line.
                                        If InvItem.InvoiceItemCode = "KM" Then
                                            txtBalance.EditValue = CDec(txtBalance.EditValue) - InvItem.InvoiceItemSellPriceTotal
                                        End If
                                    Else
                                        claimFailMessage &= "<b>There is an unrecognised item in the Invoice Items</b>" & vbCrLf &
                                                            "<b>All Items must have a DVA Item Code</b>" & vbCrLf
                                        disableOkButton = True
                                    End If
                                End If
                            End If
                        Next
                    End If

                    If itemCount = 0 Then
                        claimFailMessage &= MBSNotFoundMessage
                        disableOkButton = True
                    Else
                        lciItemCount.Text = String.Format("Items: {0}", itemCount)
                    End If
                    If IsClaimFeeMismatch() Then
                        disableOkButton = True
                        claimFailMessage &= ClaimFeeMismatch
                        ValidateValues()
                    End If

                ' Credit cannot be submitted from this form: OK is disabled directly, not through
                ' disableOkButton.
                Case CREDIT_GUID
                    btnOK.Enabled = False
                    txtAmount1.Enabled = False
                    txtAmount1.EditValue = Nothing

                    txtAmount1.Properties.NullText = "N/A"
                    txtAmount1.Properties.NullValuePrompt = "N/A"
                    lciItemCount.HideToCustomization()

                Case HEALTHFUND_GUID
                    If IsNothing(_invoice) Then
                        disableOkButton = True
                        txtAmount1.EditValue = 0.0
                        txtAmount1.Enabled = True
                    Else
                        ' Allowed only while nothing has been paid; the whole invoice amount is
                        ' then claimed and cannot be edited.
                        If _invoice.GLAmount = _invoice.InvoiceBalanceOwing Then

                            disableOkButton = False
                            txtAmount1.EditValue = _invoice.GLAmount
                            txtAmount1.Enabled = False

                        Else
                            disableOkButton = True
                            claimFailMessage = "<b>A HealthPoint Claim has already been lodged for this invoice. Please choose another payment option.</b>"
                            txtAmount1.EditValue = 0.0
                            txtAmount1.Enabled = True
                        End If
                    End If
                ' Covers DVA_GUID as well as other types: a free amount with no comparison rule.
                Case Else
                    txtAmount1.Properties.NullText = "Enter Amount"
                    txtAmount1.Properties.NullValuePrompt = "Enter Amount"
                    lciItemCount.HideToCustomization()

                    DxValidationProvider1.SetValidationRule(txtAmount1, Nothing)

            End Select

            ' Shows the selected payment type's Notes column, or blank spaces that keep the
            ' label's space.
            If String.IsNullOrEmpty(CType(ddPaymentType1.GetColumnValue("Notes"), String)) Then
                lblExplain.Text = "  "
            Else

                lblExplain.Text = ddPaymentType1.GetColumnValue("Notes")
            End If

            If String.IsNullOrEmpty(claimFailMessage) Then
                lblClaimItemDetails.Text = "  "
            Else
                lblClaimItemDetails.Text = claimFailMessage
                ' Grows the form by the extra text height plus 10. For example, a label 40 high
                ' with text 100 high makes the form 70 taller.
                If lblClaimItemDetails.Height < lblClaimItemDetails.TextSize.Height Then
                    Height += lblClaimItemDetails.TextSize.Height - lblClaimItemDetails.Height + 10
                    lblClaimItemDetails.Height = lblClaimItemDetails.TextSize.Height
                End If

            End If
        Else
            'Don't do anything whilst we are setting lookupedit values
        End If

        ' Applied last, so it overrides the enable at the start for every failing branch.
        If disableOkButton Then btnOK.Enabled = False
    End Sub

    ''' <summary>
    ''' Compares the balance and amount controls as decimals; a null amount would not convert, so it
    ''' is called only after the amount has been summed.
    ''' </summary>
    Private Function IsClaimFeeMismatch() As Boolean
        Return Not CDec(txtBalance.EditValue).Equals(CDec(txtAmount1.EditValue))
    End Function

    ''' <summary>
    ''' Replaces the amount's rule with a Critical equality check against txtBalance and validates
    ''' at once, so the error shows straight away.
    ''' </summary>
    Private Sub ValidateValues()
        Dim comparer As New CompareAgainstControlValidationRule
        comparer.CompareControlOperator = CompareControlOperator.Equals
        comparer.Control = txtBalance
        comparer.ErrorText = "Payment Amount must equal the Balance"
        comparer.ErrorType = ErrorType.Critical
        DxValidationProvider1.SetValidationRule(txtAmount1, comparer)
        DxValidationProvider1.Validate()

    End Sub

    Private Sub ddPaymentType1_KeyDown(sender As Object, e As KeyEventArgs) Handles ddPaymentType1.KeyDown
        Check4DeleteKey(sender, e)
    End Sub

    ''' <summary>
    ''' Delete clears the lookup, which fires EditValueChanged with Nothing, and
    ''' ProcessPaymentTypeChange then skips all type-specific setup.
    ''' </summary>
    Private Shared Sub Check4DeleteKey(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            DirectCast(sender, LookUpEdit).EditValue = Nothing
        End If
    End Sub

#End Region


#Region "Tyro Integration"
    ''' <summary>
    ''' Returns False when the terminal adapter is not available; btnOK_Click discards the result
    ''' and exits either way.
    ''' </summary>
    Private Function ProcessEftpos(_payDetails As PaymentDetails) As Boolean
        Dim _result As Boolean
        If TyroAvailable Then
            CType(My.Application.OpenForms.Item("MainForm"), MainForm).TAdapter = Nothing
            _result = CType(My.Application.OpenForms.Item("MainForm"), MainForm).TAdapter.Purchase(_payDetails)
        Else
            XtraMessageBox.Show("Tyro EFT Adapter not installed on this computer", "Tyro not found", MessageBoxButtons.OK, MessageBoxIcon.Information)
            _result = False
        End If
        Return _result

    End Function

    ''' <summary>
    ''' Handles only "approved" and "cancelled", ignoring case; any other result leaves the form
    ''' open and the changes pending.
    ''' </summary>
    Public Sub PaymentComplete(Result As String) Implements IPaymentView_Base.PaymentComplete
        Select Case Result.ToLower
            Case "approved"
                'Payment was successful
                DialogResult = System.Windows.Forms.DialogResult.OK
                Close()
            Case "cancelled"
                UOW.DropChanges()
                DialogResult = System.Windows.Forms.DialogResult.Cancel
                Close()
        End Select

    End Sub

    ''' <summary>
    ''' Uses the business merchant ID when the practitioner is flagged to use it or has no ID of
    ''' their own, and returns an empty string if the practitioner is not found.
    ''' </summary>
    Private Function GetMerchantID() As String
        Dim MerchantID As String = ""

        Dim thisUser As Users = UOW.GetObjectByKey(Of Users)(CType(ddPractitioner.EditValue, Integer))
        If Not IsNothing(thisUser) Then
            If thisUser.UseBusinessTyroMerchantID Then
                MerchantID = My.MyApplication.MPS.TyroMerchantID
            Else
                Dim merchantobj As Object = thisUser.UserTyroMerchantID
                MerchantID = If(IsNothing(merchantobj) OrElse String.IsNullOrEmpty(merchantobj.ToString), My.MyApplication.MPS.TyroMerchantID, merchantobj.ToString)
            End If
        End If

        Return MerchantID


    End Function

    ''' <summary>
    ''' Same rules as the instance overload, but it loads the user through a new unit of work, so it
    ''' needs no form state.
    ''' </summary>
    Public Shared Function GetMerchantID(PractitionerID As Integer) As String
        Dim MerchantID As String = ""

        Dim thisUser As Users = (New UOWBPA(XpoDefault.DataLayer)).GetObjectByKey(Of Users)(PractitionerID)
        If Not IsNothing(thisUser) Then
            If thisUser.UseBusinessTyroMerchantID Then
                MerchantID = My.MyApplication.MPS.TyroMerchantID
            Else
                Dim merchantobj As Object = thisUser.UserTyroMerchantID
                MerchantID = If(IsNothing(merchantobj) OrElse String.IsNullOrEmpty(merchantobj.ToString), My.MyApplication.MPS.TyroMerchantID, merchantobj.ToString)
            End If
        End If

        Return MerchantID


    End Function


    ''' <summary>
    ''' Sets OK only from the validation provider's invalid-control count, so a valid amount
    ''' re-enables the button whatever the earlier disableOkButton decision was.
    ''' </summary>
    Private Sub txtAmount1_Validated(sender As Object, e As EventArgs) Handles txtAmount1.Validated
        btnOK.Enabled = (DxValidationProvider1.GetInvalidControls().Count = 0)
    End Sub

#End Region
    ''' <summary>
    ''' Backed by _PaymentToRemove; this class only stores and returns it.
    ''' </summary>
    Public Property Payment As GeneralLedger Implements IPaymentProcessing.Payment
        Get
            Return _PaymentToRemove
        End Get
        Set(value As GeneralLedger)
            _PaymentToRemove = value
        End Set
    End Property

    Public ReadOnly Property CurrentUser As Users Implements IPaymentView_Base.CurrentUser
        Get
            Return My.MyApplication.CurrentUser
        End Get
    End Property


End Class
End Namespace

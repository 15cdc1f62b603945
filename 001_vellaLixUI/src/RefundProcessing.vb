' Collects the details of a client refund in a dialog, checks them and fills a PaymentDetails
' object that shares the caller's unit of work. The constructor preselects the balance, amount,
' location, practitioner and today's date, and Load creates the presenter with this form as its
' view. The OK button runs the checks, then copies the screen values into payDetails along with a
' new GeneralLedger record. Non-EFTPOS refunds close with OK at once; EFTPOS refunds go to the
' main form's adapter, and the dialog closes only when RefundComplete reports "approved" or
' "cancelled".
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo

Namespace vellaLix.UI
Public Class RefundProcessing
    Implements IRefundProcessing
    ''' <summary>
    ''' Backing field for payDetails; the constructor sets it through that property, so
    ''' GetMerchantID reads the same object that btnOK fills.
    ''' </summary>
    Private _payDetails As PaymentDetails
    Private CREDIT_GUID As New System.Guid("22222222-2222-2222-2222-222222222222")

    ''' <summary>
    ''' These GUIDs are compared with ddPaymentType1's value, which is bound to PaymentTypeGUID, to
    ''' pick the PayMethod and to send EFTPOS refunds down their own path.
    ''' </summary>
    Private EFTPOS_GUID As New System.Guid("11111111-1111-1111-1111-111111111111")
    Private BULKBILL_GUID As New System.Guid("22222222-2222-2222-2222-222222222223")
    Private DVA_GUID As New System.Guid("22222222-2222-2222-2222-222222222225")
    Private MEDICARE_GUID As New System.Guid("22222222-2222-2222-2222-222222222224")
    Private _transactionType As TransactionType
    Private presenter As RefundProcessingPresenter
    Private _uOW As UOWBPA

    ''' <summary>
    ''' The balance and the refund amount both start at CreditAmount, so a full refund is the
    ''' default, and a warning rule keeps the amount at or below the balance.
    ''' </summary>
    Public Sub New(ByVal ClientID As Guid, ByVal TransactionType As TransactionType, ByVal CreditAmount As Decimal, ByVal locationId As Integer, view_UOW As UOWBPA)

        ' This call is required by the designer.
        InitializeComponent()
        StartPosition = FormStartPosition.CenterScreen
        Icon = My.Resources.bpa
        ' Add any initialization after the InitializeComponent() call.
        _uOW = view_UOW
        Me.ClientGUID = ClientID
        _transactionType = TransactionType

        payDetails = New vellaLix.Data.PaymentDetails(_uOW)

        ' Assigning through the property also binds ddPractitioner to the list before the current
        ' user is preselected below.
        PractitionerList = My.MyApplication.PractitionerList

        txtBalance.EditValue = CreditAmount
        txtAmount1.EditValue = CreditAmount
        Dim ValRule As New CompareAgainstControlValidationRule
        ValRule.CompareControlOperator = CompareControlOperator.LessOrEqual
        ValRule.Control = txtBalance
        ValRule.ErrorText = "Refund Amount must be less than Balance"
        ValRule.ErrorType = ErrorType.Warning
        DxValidationProvider1.SetValidationRule(txtAmount1, ValRule)

        ddLocation.EditValue = locationId
        ' The current user is preselected only when they appear in the practitioner list.
        If My.MyApplication.PractitionerList.IndexOf(My.MyApplication.CurrentUser) >= 0 Then
            ddPractitioner.EditValue = My.MyApplication.CurrentUser.UserID
        End If
        ' Use the today's date as default
        dteDate.DateTime = Date.Today

    End Sub

    ReadOnly Property TyroAvailable As Boolean
        Get
            Return CalteBex.Config.TyroEftposAvailable
        End Get
    End Property

    ''' <summary>
    ''' A Nothing value is replaced by a new PaymentDetails on the next read, so after Cancel a
    ''' caller gets an empty object rather than Nothing.
    ''' </summary>
    Property payDetails As PaymentDetails
        Get
            If IsNothing(_payDetails) Then _payDetails = New PaymentDetails(_uOW)
            Return _payDetails
        End Get
        Set(value As PaymentDetails)
            _payDetails = value
        End Set
    End Property

    WriteOnly Property PaymentTypeList As DevExpress.Xpo.XPCollection(Of PaymentTypes) Implements IRefundProcessing.PaymentTypeList
        Set(value As DevExpress.Xpo.XPCollection(Of PaymentTypes))
            With ddPaymentType1.Properties
                .DataSource = value
                .ValueMember = "PaymentTypeGUID"
                .DisplayMember = "PaymentType"
            End With
        End Set
    End Property


    ' A property to hold the Client ID
    Private _clientGUID As System.Guid

    Property ClientGUID As System.Guid Implements IRefundProcessing.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(value As System.Guid)
            _clientGUID = value
        End Set
    End Property

    ''' <summary>
    ''' Each check shows a message and exits, so nothing is written to payDetails until every field
    ''' passes.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        If DxValidationProvider1.GetInvalidControls().Count > 0 Then
            XtraMessageBox.Show("Please correct all errors before proceeding", "Errors on screen", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Check to see if the Claim Amount has been updated t the allocated field.
        If CType(txtAmount1.EditValue, String) = String.Empty OrElse CType(txtAmount1.EditValue, Decimal) = 0 Then
            XtraMessageBox.Show("Please enter an Amount", "No amount specified", MessageBoxButtons.OK)
            Exit Sub
        End If

        If ddPaymentType1.EditValue Is Nothing Then
            XtraMessageBox.Show("Please select a Payment Method", "Refund Creation", MessageBoxButtons.OK)
            Exit Sub
        End If
        If ddLocation.EditValue Is Nothing Then
            XtraMessageBox.Show("Please select a Location", "Refund Creation", MessageBoxButtons.OK)
            Exit Sub
        End If

        If ddPractitioner.EditValue Is Nothing Then
            XtraMessageBox.Show("Please select a Practitioner", "Refund Creation", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Ticks of zero means no date was picked; anything later than midnight today is rejected
        ' as a future date.
        If dteDate.DateTime.Ticks = 0 OrElse dteDate.DateTime.Ticks > Date.Today.Ticks Then
            XtraMessageBox.Show("Please select a Refund Date, should not be a future date", "Refund Date", MessageBoxButtons.OK)
            Exit Sub
        End If

        With payDetails
            ' The payment GUID has to be set before GetPayMethod maps it to a PayMethod on the
            ' next lines.
            .Amount = txtAmount1.EditValue
            .Method = ddPaymentType1.EditValue
            .TransactionType = vellaLix.Data.TransactionType.Refund
            .PayMethodName = GetPayMethod(.Method)
            ' Create General Ledger entry
            .GLRecord = New GeneralLedger(_uOW)
            ' PractitionerID must be set before GetMerchantID runs below, because that method
            ' looks up the practitioner by this ID.
            .PractitionerID = CInt(ddPractitioner.EditValue)
            .ProcessedBy = My.MyApplication.CurrentUser.UserID

            .GLRecord.Client = _uOW.GetObjectByKey(Of Client)(ClientGUID)
            .MID = GetMerchantID()
            .TID = My.MyApplication.MPS.TyroTerminalID
            ' Keeps the chosen day and adds the current clock time, e.g. a chosen 3 March at a
            ' current 14:30 gives 3 March 14:30.
            .GLRecord.GLTransactionDateTime = New Date(dteDate.DateTime.Date.Ticks + Date.Now.TimeOfDay.Ticks)
            .GLRecord.GLTransactionNotes = RefundNotes.Text
        End With

        ' For EFTPOS the dialog stays open here; RefundComplete closes it once the terminal
        ' reports a result.
        If payDetails.Method = EFTPOS_GUID Then
            ProcessEftpos(payDetails)
        Else
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If

    End Sub

    ''' <summary>
    ''' Any GUID not listed here, CREDIT_GUID included, leaves results at the default PayMethod
    ''' value.
    ''' </summary>
    Private Function GetPayMethod(method1 As System.Guid) As PayMethod
        Dim results As PayMethod
        Select Case method1
            Case BULKBILL_GUID
                results = PayMethod.BulkBill
            Case MEDICARE_GUID
                results = PayMethod.Medicare
            Case DVA_GUID
                results = PayMethod.DVA
            Case EFTPOS_GUID
                results = PayMethod.EFTPOS
        End Select
        Return results
    End Function

    ' Property to retrieve the value of the preferred payment type checkbox
    ReadOnly Property SetAsPreferredType As Boolean
        Get
            Return chkSetAsPreferred.Checked
        End Get
    End Property

    ''' <summary>
    ''' If there is only one location or practitioner it is selected, which overrides the location
    ''' passed to the constructor.
    ''' </summary>
    Private Sub InvoicePaymentMethod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        presenter = New RefundProcessingPresenter(Me)
        lblClaimItemDetails.Text = " "

        ddPaymentType1.Select()
        If LocationList.Count = 1 Then ddLocation.EditValue = LocationList(0).LocationID
        If PractitionerList.Count = 1 Then ddPractitioner.EditValue = PractitionerList(0).UserID
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        payDetails = Nothing
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()

    End Sub

    ''' <summary>
    ''' Choosing any payment type re-enables the amount box and OK, and shows the selected row's
    ''' Notes in lblExplain, with a blank note shown as a single space.
    ''' </summary>
    Private Sub ddPaymentTypes_EditValueChanged(sender As Object, e As EventArgs) Handles ddPaymentType1.EditValueChanged

        txtAmount1.Enabled = True
        btnOK.Enabled = True
        lblClaimItemDetails.Text = " "

        If Not IsNothing(ddPaymentType1.EditValue) Then
            Dim notes As String = ddPaymentType1.GetColumnValue("Notes")
            If String.IsNullOrEmpty(notes) Then notes = " "
            txtAmount1.Properties.NullText = "Enter Amount"
            txtAmount1.Properties.NullValuePrompt = "Enter Amount"
            lblExplain.Text = notes
        End If

    End Sub

    ''' <summary>
    ''' Delete clears the lookup, which fires EditValueChanged with Nothing and makes btnOK refuse
    ''' to continue until a method is picked again.
    ''' </summary>
    Private Shared Sub Check4DeleteKey(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            CType(sender, LookUpEdit).EditValue = Nothing
        End If

    End Sub

    Private Sub ddPaymentType1_KeyDown(sender As Object, e As KeyEventArgs) Handles ddPaymentType1.KeyDown

        Check4DeleteKey(sender, e)

    End Sub

    ''' <summary>
    ''' Returns the adapter's Refund result, or False without contacting a terminal when
    ''' TyroAvailable is off.
    ''' </summary>
    Private Function ProcessEftpos(_payDetails As PaymentDetails) As Boolean

        ' Do we have a Tyro EFTPOS available?
        If TyroAvailable Then

            CType(My.Application.OpenForms("MainForm"), MainForm).TAdapter = Nothing

            Return CType(My.Application.OpenForms("MainForm"), MainForm).TAdapter.Refund(_payDetails)

        Else

            ' No Tyro EFTPOS...so tell the operator
            XtraMessageBox.Show("Tyro EFT Adapter not installed on this computer", "Tyro not found", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False

        End If

    End Function

    ''' <summary>
    ''' Matching ignores case; any other result string leaves the dialog open and the unit of work
    ''' untouched.
    ''' </summary>
    Public Sub RefundComplete(Result As String)

        Select Case Result.ToLower
            Case "approved"
                DialogResult = Windows.Forms.DialogResult.OK
                Close()
            Case "cancelled"
                ' Remove the user's changes
                _uOW.DropChanges()
                DialogResult = Windows.Forms.DialogResult.Cancel
                Close()
        End Select
    End Sub

    Private _locationList As DevExpress.Xpo.XPCollection(Of Locations)

    ''' <summary>
    ''' The setter stores the list and binds ddLocation to it, showing Location and storing
    ''' LocationID.
    ''' </summary>
    Property LocationList() As DevExpress.Xpo.XPCollection(Of Locations) Implements IRefundProcessing.LocationList
        Get
            Return Me._locationList
        End Get
        Set(ByVal Value As DevExpress.Xpo.XPCollection(Of Locations))
            With ddLocation.Properties
                Me._locationList = Value
                .DataSource = Me._locationList
                .ValueMember = "LocationID"
                .DisplayMember = "Location"
            End With
        End Set
    End Property

    Private _practitionerList As DevExpress.Xpo.XPCollection(Of Users)

    ''' <summary>
    ''' The setter binds ddPractitioner to show UserFirstLastName and store UserID, which btnOK
    ''' converts with CInt.
    ''' </summary>
    Property PractitionerList() As DevExpress.Xpo.XPCollection(Of Users) Implements IRefundProcessing.PractitionerList
        Get
            Return Me._practitionerList
        End Get
        Set(ByVal Value As DevExpress.Xpo.XPCollection(Of Users))
            With ddPractitioner.Properties
                Me._practitionerList = Value
                .DataSource = Me._practitionerList
                .ValueMember = "UserID"
                .DisplayMember = "UserFirstLastName"
            End With
        End Set
    End Property


    ' This code is added to ensure that the OK button is only enabled when either the warning level or the 
    ' error provider levels do not contain any errors

    Private Sub txtAmount1_Validating(sender As Object, e As CancelEventArgs) Handles txtAmount1.Validating
        ' This runs every rule on the provider, not just the amount rule, and sets OK from the
        ' combined result.
        Dim Result = DxValidationProvider1.Validate()
        btnOK.Enabled = Result
    End Sub

    ''' <summary>
    ''' A practitioner flagged to use the business merchant ID gets the business value; otherwise
    ''' their own ID is used, falling back to the business one when it is Nothing or empty.
    ''' </summary>
    Private Function GetMerchantID() As String
        If PractitionerList.Lookup(_payDetails.PractitionerID).UseBusinessTyroMerchantID Then
            Return My.MyApplication.MPS.TyroMerchantID
        Else
            Dim dr = PractitionerList.Lookup(_payDetails.PractitionerID).UserTyroMerchantID
            If IsNothing(dr) OrElse String.IsNullOrEmpty(dr.ToString) Then
                Return My.MyApplication.MPS.TyroMerchantID
            Else
                Return dr.ToString
            End If
        End If
    End Function


    ''' <summary>
    ''' Validating again on every edit keeps the OK button in step with the amount as it is typed,
    ''' not only when focus leaves the box.
    ''' </summary>
    Private Sub txtAmount1_EditValueChanged(sender As Object, e As EventArgs) Handles txtAmount1.EditValueChanged
        Dim Result = DxValidationProvider1.Validate()
        btnOK.Enabled = Result
    End Sub
End Class
End Namespace

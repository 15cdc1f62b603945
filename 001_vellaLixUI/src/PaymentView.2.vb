' Runs the payment panel hosted by an InvoiceMasterView: it starts or loads a payment through a
' PaymentPresenter, shows its amount, method, location and cheque details, and saves it once the
' amount is fully allocated. AddNewPayment resets the view's state, picks a location, asks the
' presenter to create the record, then fills the amount from the supplied invoice or from a
' PaymentProcessing dialog. The Payment setter binds a GeneralLedger record to the controls while
' binding is suspended. After a create, save or cancel, ReloadTransactions has the parent view
' refresh its list and reselect the presenter's payment GUID. AddNewPayment or LoadPayment must
' run first, since they build the presenter that SavePayment and ReloadTransactions use.
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo

Namespace vellaLix.UI
Partial Public Class PaymentView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IPaymentView

    Private WithEvents mnuPrint As DevExpress.Utils.Menu.DXPopupMenu
    Private WithEvents mnuitmPrint As DevExpress.Utils.Menu.DXMenuItem
    Private WithEvents mnuitmPrintPreview As DevExpress.Utils.Menu.DXMenuItem

	Private _invPayGUID As Guid
    ''' <summary>
    ''' Starts as the user's current location; AddNewPayment replaces it on every call.
    ''' </summary>
    Private _locationID As Integer = My.MyApplication.MPS.UserCurrentLocation
#Region " Construction "

    ''' <summary>
    ''' Binding the parent's DummyGL record gives the bound controls a data source before any real
    ''' payment is created or loaded.
    ''' </summary>
    Public Sub New(ByVal ParentView As InvoiceMasterView)

        InitializeComponent()

        _parentView = ParentView
        Me.Payment = _parentView.DummyGL
    End Sub

#End Region

#Region "  Interface "

    ''' <summary>
    ''' Passes Guid.Empty as the client and no explicit location, so the location is chosen by the
    ''' rules in the main overload.
    ''' </summary>
    Public Overloads Function AddNewPayment(Optional ByVal Invoice As GeneralLedger = Nothing) As Integer Implements IPaymentView.AddNewPayment
        Return AddNewPayment(System.Guid.Empty, Invoice)
    End Function


    ''' <summary>
    ''' Returns the new payment ID, or -1 if the presenter could not create it. The location is
    ''' chosen in order: explicit glLocationID, else the invoice's GLLocationID, else a selector
    ''' dialog when numbering is per location, else the user's current location. For example, an
    ''' invoice with GLLocationID 3 and no glLocationID gives _locationID 3.
    ''' </summary>
    Public Overloads Function AddNewPayment(ByVal clientGUID As Guid, Optional ByVal Invoice As GeneralLedger = Nothing, Optional ByVal glLocationID As Integer? = Nothing) As Integer Implements IPaymentView.AddNewPayment

        PaymentIsNew = True
        PaymentID = 0

        PaymentAmount = 0
        AccountCredit = 0
		AssignedToInvoices = 0
		' The setter only rebinds a non-null record, so clearing it here leaves the controls'
		' values as they were.
		Payment = Nothing
        RefundAmount = 0

        InvoicesToBePaid = Nothing

        Me.ClientGUID = clientGUID

        ' A fresh presenter replaces any earlier one before CreateNewPayment and
        ' GetInvoicesToBePaidList are called on it.
        presenter = New PaymentPresenter(Me)

        If IsNothing(glLocationID) Then

            If IsNothing(Invoice) Then
                If presenter.InvoiceNumberingPerLocation = True Then
                    _locationID = GetLocation()
                Else
                    _locationID = My.MyApplication.MPS.UserCurrentLocation
                End If
            Else
                _locationID = Invoice.GLLocationID
            End If
        Else
            _locationID = glLocationID
        End If

        ddLocation.EditValue = _locationID

        _paymentID = presenter.CreateNewPayment()

        ' On failure it returns before the user, invoice list and transactions are touched, and
        ' the controls stay disabled or enabled as before.
        If _paymentID = -1 Then
            Return -1
        End If

        PaymentAcceptedByLookUpEdit.EditValue = CurrentUser.UserID
        presenter.GetInvoicesToBePaidList()

        If Not IsNothing(Invoice) Then
            ' For a zero-total invoice, a negative outstanding balance shown by the parent becomes
            ' the amount, read from the label text by implicit conversion; e.g. "-25.00" gives
            ' -25.00, while "10.00" falls back to the invoice total of 0.
            If Invoice.InvoiceGrandTotal = 0 Then
                If _parentView.OutstandingBalanceLabel.Text < 0 Then
                    PaymentAmountTextEdit.EditValue = _parentView.OutstandingBalanceLabel.Text
                Else
                    PaymentAmountTextEdit.EditValue = Invoice.InvoiceGrandTotal
                End If
            Else
                PaymentAmountTextEdit.EditValue = Invoice.InvoiceGrandTotal
            End If

        Else
            ' Invoice is Nothing on this branch, so the dialog gathers amount, method, location
            ' and practitioner for a payment not tied to one invoice.
            Dim fPayment As New PaymentProcessing(clientGUID, presenter.PreferredPaymentTypeGUID, Payment, Invoice, _locationID)

            fPayment.StartPosition = FormStartPosition.CenterScreen

            Select Case fPayment.ShowDialog()
                Case System.Windows.Forms.DialogResult.OK
                    'Setting the editvalue only pushes (?txt) the value into the
                    'TextEditor and not the DataSource
                    PaymentAmountTextEdit.EditValue = fPayment.payDetails.Amount
                    PaymentTypeGUIDLookUpEdit.EditValue = fPayment.payDetails.Method
                    Me.Payment.GLAmount = fPayment.payDetails.Amount
                    Me.Payment.GLPaymentTypeGUID = fPayment.payDetails.Method
                    ' Location and practitioner are taken only from the dialog; the location
                    ' chosen earlier is replaced on the record.
                    Me.Payment.GLLocationID = fPayment.payDetails.LocationID

                    Me.Payment.GLPractitionerID = fPayment.payDetails.PractitionerID

                    Me.AddInvoice()

                Case Else

                    'This was the Cancel path if I recall.

                    PaymentAmountTextEdit.EditValue = 0
                    PaymentTypeGUIDLookUpEdit.EditValue = Nothing
                    Me.Payment.GLAmount = 0
                    Me.Payment.GLPaymentTypeGUID = Nothing
                    ' Only a payment the parent marks as new is deleted and the panel hidden;
                    ' otherwise the zeroed payment falls through to the reload below with controls
                    ' enabled.
                    If _parentView.IsNewPayment Then
                        presenter.DeletePaymentAndReset()
                        ReloadTransactions()
                        EnableControls = False
                        Me.Visible = False
                        _parentView.IsNewPayment = False
                        Return _paymentID
                    End If

            End Select

        End If

        ReloadTransactions()

        EnableControls = True

        Return _paymentID

    End Function

    ''' <summary>
    ''' A LocationID of -1 from the selector, such as when it is closed without a choice, falls back
    ''' to the user's current location.
    ''' </summary>
    Private Function GetLocation() As Integer
        Dim fLocationSelector As New InvoiceLocationSelector(LocationList)
        fLocationSelector.StartPosition = FormStartPosition.CenterScreen
        fLocationSelector.ShowDialog()
        If fLocationSelector.LocationID = -1 Then
            Return My.MyApplication.MPS.UserCurrentLocation
        Else
            Return fLocationSelector.LocationID
        End If
    End Function

    ''' <summary>
    ''' Setting the list also rebinds ddLocation, keyed on LocationID, so the integer assigned to
    ''' ddLocation.EditValue selects the matching location.
    ''' </summary>
    Public Property LocationList() As XPCollection(Of Locations) Implements IPaymentView.LocationList
        Get
            Return _locationList
        End Get
        Set(ByVal value As XPCollection(Of Locations))
            _locationList = value
            Dim lookup As RepositoryItemLookUpEdit
            lookup = ddLocation.Properties
            lookup.DataSource = value
            lookup.ValueMember = "LocationID"
            lookup.DisplayMember = "Location"
        End Set
    End Property

    Public ReadOnly Property CurrentUser() As Data.Users Implements IPaymentView.CurrentUser
        Get
            Return (My.MyApplication.CurrentUser)
        End Get

    End Property


    Public Function AddNewInvoicePayment(ByVal Invoice As GeneralLedger) As Integer
        ' A DBNull total routes to the overload without an invoice, which opens the
        ' PaymentProcessing dialog instead of copying the invoice total.
        If IsDBNull(Invoice.InvoiceGrandTotal) Then
            Return AddNewPayment(Invoice.Client.ClientGUID)
        Else
            Return AddNewPayment(Invoice.Client.ClientGUID, Invoice)
        End If

    End Function

    Public WriteOnly Property UsersList() As XPCollection(Of Users) Implements IPaymentView.UsersList
        Set(ByVal value As XPCollection(Of Users))
            Dim lookup As RepositoryItemLookUpEdit
            lookup = PaymentAcceptedByLookUpEdit.Properties
            lookup.DataSource = value
        End Set
    End Property

    Public WriteOnly Property PaymentTypesList() As XPCollection(Of PaymentTypes) Implements IPaymentView.PaymentTypesList
        Set(ByVal value As XPCollection(Of PaymentTypes))
            Dim lookup As RepositoryItemLookUpEdit
            lookup = PaymentTypeGUIDLookUpEdit.Properties
            lookup.DataSource = value
        End Set
    End Property

    Public Property Payment() As GeneralLedger Implements IPaymentView.Payment
        Get
            Return _payment
        End Get
        Set(ByVal value As GeneralLedger)

            ' The handler is detached while the controls are refilled so these assignments do not
            ' fire it, and it is attached again at the end of the setter.
            RemoveHandler PaymentTypeGUIDLookUpEdit.EditValueChanged, AddressOf PaymentAmountTextEdit_EditValueChanged

            ' Failures to suspend or resume binding are ignored so the record is still swapped in.
            Try
                PaymentsBindingSource.SuspendBinding()
            Catch ex As Exception

            End Try

            _payment = value

            If Not IsNothing(_payment) Then
                PaymentsBindingSource.DataSource = _payment

                ' A missing entry type is treated as 1; only type 1 records show their amount,
                ' method and cheque number, others show zero and blanks.
                If IsDBNull(_payment.GLPaidByClientEntryTypeID) Then _payment.GLPaidByClientEntryTypeID = 1

                If _payment.GLPaidByClientEntryTypeID = 1 Then

                    If Not IsNothing(Payment.GLAmount) Then
                        PaymentAmountTextEdit.EditValue = _payment.GLAmount
                    Else
                        PaymentAmountTextEdit.EditValue = 0
                    End If

                    If Not IsNothing(_payment.GLPaymentTypeGUID) Then
                        PaymentTypeGUIDLookUpEdit.EditValue = _payment.GLPaymentTypeGUID
                    End If
                    If Not IsNothing(Payment.ChequeNumber) Then
                        ChequeNoTextEdit.EditValue = _payment.ChequeNumber
                    End If

                Else
                    PaymentAmountTextEdit.EditValue = 0
                    PaymentTypeGUIDLookUpEdit.EditValue = Nothing
                    ChequeNoTextEdit.EditValue = Nothing

                End If

                ' A record with nothing owing disables adding invoices; the setter never
                ' re-enables the button.
                If _payment.InvoiceBalanceOwing = 0 Then
                    btnAddInvoice.Enabled = False
                End If

                ' Moves the binding manager to the first item so the controls show the record just
                ' bound.
                cm.Position = 0
            End If

            Try
                PaymentsBindingSource.ResumeBinding()
            Catch ex As Exception

            End Try

            AddHandler PaymentTypeGUIDLookUpEdit.EditValueChanged, AddressOf PaymentAmountTextEdit_EditValueChanged


        End Set
    End Property

    Public Property ClientGUID() As Guid Implements IPaymentView.ClientGUID
        Get
            Return _clientGUID
        End Get
        Set(ByVal value As Guid)
            _clientGUID = value
        End Set
    End Property


    ''' <summary>
    ''' Binding manager for PaymentsBindingSource, taken from this control's BindingContext.
    ''' </summary>
    Private ReadOnly Property cm() As System.Windows.Forms.BindingManagerBase

        Get
            Return MyBase.BindingContext(PaymentsBindingSource)
        End Get

    End Property

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SavePayment()

        ' These steps follow SavePayment whatever its return value.
        PaymentIsNew = False
        btnSave.Text = "Save - (" & Now.ToShortTimeString & ")"
        btnSave.Enabled = False

    End Sub

	''' <summary>
	''' Returns True only when validation and both presenter saves succeed. PaymentAmount must equal
	''' the grid's paid summary plus AccountCredit plus RefundAmount; e.g. 100 against 60 + 40 + 0
	''' passes, while 60 + 30 + 0 shows the message and returns False. Any exception is shown and
	''' returns False.
	''' </summary>
	Public Function SavePayment() As Boolean
		Try

			'Check if Total Assigned matches Amount Paid, before proceeding

            Dim mGridTotal As Decimal
            Try
                ' Formatting as currency and converting back rounds the summary to currency
                ' precision, and a null summary counts as 0.
                mGridTotal = Format(colPaid.SummaryItem.SummaryValue, "c")
            Catch ex As NullReferenceException
                mGridTotal = 0
            End Try


            If CDec(Format(PaymentAmount, "c")) <> mGridTotal + AccountCredit + RefundAmount Then
                XtraMessageBox.Show("The total Payment Amount must be assigned to 'Invoices' or to 'Credit' or Refunded, before proceeding" & vbNewLine & _
                        "Payment Amount = " & Format(PaymentAmount, "c") & vbNewLine & _
                        "Total Assigned = " & Format(mGridTotal, "c"), "Payment Amount Validation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Me.Payment.GLAmount = PaymentAmountTextEdit.EditValue
            ' GoTo Save skips the message only when the method is set, is not Guid.Empty and is
            ' not DBNull.
            If IsNothing(PaymentTypeGUIDLookUpEdit.EditValue) = False Then
                If Not Guid.Empty.Equals(PaymentTypeGUIDLookUpEdit.EditValue) AndAlso Not IsDBNull(PaymentTypeGUIDLookUpEdit.EditValue) Then
                    GoTo Save
                End If
            End If
            XtraMessageBox.Show("The Payment Method must be set before saving the Payment", "Payment Method Validation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
Save:
            Payment.GLPaymentTypeGUID = PaymentTypeGUIDLookUpEdit.EditValue
            Payment.GLPaidByClientEntryTypeID = 1

            ' The practitioner comes from the first invoice row's InvoicePractitionerID when the
            ' table has any rows.
            If InvoicesToBePaid.Tables(0).Rows.Count > 0 Then
                Payment.GLPractitionerID = InvoicesToBePaid.Tables(0).Rows(0).Item("InvoicePractitionerID")
            End If

            ' EndEdit commits pending control edits to the bound record; the DoEvents calls let
            ' queued UI messages run around it before the presenter saves.
            System.Windows.Forms.Application.DoEvents()
            PaymentsBindingSource.EndEdit()
            System.Windows.Forms.Application.DoEvents()

            ' The invoice allocations are saved before the payment itself, and the parent's list
            ' is refreshed only after both.
            presenter.SavePaymentDetail(InvoicesToBePaid)

            presenter.SavePayment()
            Me.ReloadTransactions()

            Return True

        Catch ex As Exception
            XtraMessageBox.Show("Error saving Payment Details" & vbNewLine & ex.Message, "Payment Save", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    Private Sub ReloadTransactions()
        ' The GUID is captured before the parent reloads so the same transaction can be reselected
        ' and loaded afterwards.
        Dim tGLGUID As Guid = presenter.PaymentGUID
        _parentView.ReloadTransactionList()
        _parentView.GetTransactionByInvPayGUID(tGLGUID)
        _parentView.LoadTransaction(tGLGUID)
    End Sub

    ''' <summary>
    ''' Loads an existing payment: credit reset to 0, presenter rebuilt and asked for the record,
    ''' assigned total recomputed, and Save left disabled.
    ''' </summary>
    Public Sub LoadPayment(ByVal PaymentGUID As Guid) Implements IPaymentView.LoadPayment

        Me.ClientGUID = _parentView.ClientGUID
        AccountCreditAmountTextEdit.EditValue = 0

        presenter = New PaymentPresenter(Me)
        presenter.GetPayment(PaymentGUID)
        SetTotalAssignedAmount()
        btnRefund.Enabled = Not PaymentTypeIsMedicareClaimOrHealthFundClaim()

        EnableControls = True
        btnSave.Enabled = False

    End Sub

    Private Function PaymentTypeIsMedicareClaimOrHealthFundClaim() As Boolean

        If Payment Is Nothing Then Return False

        ' Compares the payment type GUID as a string with three fixed values; a match on any of
        ' them disables refunds in LoadPayment.
        Return (Payment.GLPaymentTypeGUID.ToString.Equals("11111111-1111-1111-1111-111111111112") Or
                Payment.GLPaymentTypeGUID.ToString.Equals("22222222-2222-2222-2222-222222222223")) Or
                Payment.GLPaymentTypeGUID.ToString.Equals("22222222-2222-2222-2222-222222222226")

    End Function


#End Region


End Class
End Namespace

' A DevExpress user control that lists one client's general-ledger transactions in a grid and
' shows the selected or newly created record in one of three editors: invoice, payment or refund.
' All three editors are docked in the same panel, and ControlVisibilty decides which one is
' visible. The control implements IInvoiceMaster, and the InvoiceMasterPresenter built in Fill,
' which shares this control's unit of work, pushes lists into it and calls ReloadTransactionList
' and CalculateBalance. The usual order is: Load builds the editors and reads permissions, Fill
' sets the client and transaction type, and then grid clicks or arrow keys run LoadTransaction.
' LoadTransaction checks for unsaved edits, copies the focused row's client GUIDs into shared
' fields and opens the matching editor through GetTransactionDetails. Grid and layout-control
' layouts are kept in the current user's registry under InvoicingLayouts.
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter.ApplicationEnums
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class InvoiceMasterView
    Implements IInvoiceMaster

#Region " Private Variables "

    Private _amountToBeCharged As Integer = 0
    Private _CanEdit As Boolean
    Private _CanDelete As Boolean
    Private _CanVoid As Boolean
    Private _CanRefund As Boolean
    Public DummyGL As Data.GeneralLedger
    ''' <summary>
    ''' A blank repository item registered with grdTransactions in Load; CustomRowCellEdit swaps it
    ''' into the InvoicePrinted cell of rows whose transaction type ID is 1, so those rows show no
    ''' editor there.
    ''' </summary>
    Private emptyEditor As New DevExpress.XtraEditors.Repository.RepositoryItem
    Private presenter As MPPresenter.InvoiceMasterPresenter
    ''' <summary>
    ''' These field-initialised editors are replaced by new instances in Load outside design mode,
    ''' and only the Load instances are docked into PanelControl1. Anything that grabs an editor
    ''' reference before Load holds an instance that is never shown.
    ''' </summary>
    Friend ctlInvoice As New InvoiceView(Me)
    Friend ctlPayment As New PaymentView(Me)
    Friend ctlRefund As New RefundView(Me)
    ''' <summary>
    ''' Exposed as ClientGUID. It is overwritten by Fill, by the appointment methods and by
    ''' LoadTransaction from the focused row. CalculateBalance and ClientFirstLastName look the
    ''' client up by this key.
    ''' </summary>
    Private _clientGUIDToBeCharged As System.Guid
    ''' <summary>
    ''' Set by Fill; only GLPayment and GLInvoice make Fill open a new editor straight away.
    ''' </summary>
    Private _transType As Data.TransactionType = Data.TransactionType.None
    ''' <summary>
    ''' A registry path under HKEY_CURRENT_USER. "TransactionGridView" and "InvoiceMasterView" are
    ''' appended to it for the two saved layouts, and the whole subtree is deleted on a layout
    ''' upgrade.
    ''' </summary>
    Private ReadOnly InvoicingLayouts As String = "Software\symeLin\vellaLix\layouts\Invoicing\"
    ''' <summary>
    ''' One unit of work per control instance, on XPO's default data layer. It is handed to every
    ''' presenter created in Fill and to DummyGL, and it serves the client lookups for the balance
    ''' and the name.
    ''' </summary>
    Private _session As Data.UOWBPA = New Data.UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)
    Private _fromClientDetails As Boolean = True
    ''' <summary>
    ''' Cleared to Guid.Empty before a manual invoice or quote is created. It is set from the
    ''' focused row's GLReferenceToClientGUID, or to Guid.Empty when that value is DBNull.
    ''' </summary>
    Private _referencedClientGUID As Guid
    ''' <summary>
    ''' The currently selected grid row. It is cleared whenever TransactionList is replaced, and
    ''' GetThirdPartyClients reads its type to decide what the third-party group shows.
    ''' </summary>
    Private _transaction As Data.Transactions
    Private _allowInvoiceItemPriceEdit As Boolean
    Private _clientEntryTypeID As MPPresenter.ApplicationEnums.ClientType
    Private _clientThirdPartyInvoices As DevExpress.Xpo.XPView
    Private _thirdPartyClients As DevExpress.Xpo.XPView
    Private _IsNewPayment As Boolean
    ''' <summary>
    ''' Holds the grid's designer layout only while LoadLayout restores the registry layout, so that
    ''' gvTransactions_LayoutUpgrade can fall back to it during that restore.
    ''' </summary>
    Private _defaultLayout As System.IO.MemoryStream
#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Load sets this from permission 2001 and copies it into CanDelete and CanVoid. Fill and
    ''' ReloadTransactionList use it to enable the three New buttons.
    ''' </summary>
    Public Property CanEdit() As Boolean
        Get
            Return _CanEdit
        End Get
        Set(value As Boolean)
            _CanEdit = value
        End Set
    End Property

    Public Property CanDelete() As Boolean
        Get
            Return _CanDelete
        End Get
        Set(value As Boolean)
            _CanDelete = value
        End Set
    End Property

    Public Property CanVoid() As Boolean
        Get
            Return _CanVoid
        End Get
        Set(value As Boolean)
            _CanVoid = value
        End Set
    End Property

    Public Property CanRefund() As Boolean
        Get
            Return _CanRefund
        End Get
        Set(value As Boolean)
            _CanRefund = value
        End Set
    End Property

    ''' <summary>
    ''' This is use to tell the view if this UserControl is Opened by
    ''' the ClientDetails User Control in the Client Detail Master Form
    ''' (True) or if it is openned by the Transaction Left Hand Panel (False)
    ''' </summary>
    ''' <returns></returns>
    Public Property FromClientDetails() As Boolean
        Get
            Return _fromClientDetails
        End Get
        Set(ByVal value As Boolean)
            _fromClientDetails = value
        End Set
    End Property

    ''' <summary>
    ''' Get or Set the Current ClientGUID
    ''' </summary>
    ''' <returns></returns>
    Public Property ClientGUID() As System.Guid Implements IInvoiceMaster.ClientGUID
        Get
            Return _clientGUIDToBeCharged
        End Get
        Set(ByVal value As System.Guid)
            _clientGUIDToBeCharged = value
        End Set
    End Property

    ''' <summary>
    ''' Second client GUID carried with the charged client. It is passed to the invoice editor when
    ''' invoices and quotes are created.
    ''' </summary>
    Property ReferencedClientGUID() As System.Guid Implements IInvoiceMaster.ReferencedClientGUID
        Get
            Return _referencedClientGUID
        End Get
        Set(ByVal Value As Guid)
            _referencedClientGUID = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands back the grid's own data source. The setter also drops _transaction, so a
    ''' selection from the previous list is never reused.
    ''' </summary>
    Public Property TransactionList() As System.Collections.Generic.ICollection(Of Data.Transactions) Implements IInvoiceMaster.TransactionList
        Get
            If grdTransactions.DataSource Is Nothing Then Return Nothing
            Return grdTransactions.DataSource
        End Get
        Set(ByVal value As System.Collections.Generic.ICollection(Of Data.Transactions))
            ' Replacing the grid's data source raises gvTransactions_DataSourceChanged, which
            ' recalculates the balance when a client is set.
            grdTransactions.DataSource = value
            _transaction = Nothing
        End Set
    End Property

    Public Property Transaction() As Data.Transactions
        Get
            Return _transaction
        End Get
        Set(ByVal value As Data.Transactions)
            _transaction = value
        End Set
    End Property

    ''' <summary>
    ''' The table must have at least two columns: column 0 supplies the stored value and column 1
    ''' the display text.
    ''' </summary>
    Public WriteOnly Property TransactionTypeList() As System.Data.DataTable Implements IInvoiceMaster.TransactionTypeList
        Set(ByVal value As System.Data.DataTable)
            With ddTransactionType
                .DataSource = value
                .DisplayMember = value.Columns(1).ColumnName
                .ValueMember = value.Columns(0).ColumnName
            End With

        End Set
    End Property

    Public Property AllowInvoiceItemPriceEdit() As Boolean Implements IInvoiceMaster.AllowInvoiceItemPriceEdit
        Get
            Return _allowInvoiceItemPriceEdit
        End Get
        Set(ByVal value As Boolean)
            _allowInvoiceItemPriceEdit = value
        End Set
    End Property

    Property ClientEntryTypeID() As MPPresenter.ApplicationEnums.ClientType Implements IInvoiceMaster.ClientEntryTypeID
        Get
            Return _clientEntryTypeID
        End Get
        Set(ByVal Value As MPPresenter.ApplicationEnums.ClientType)
            _clientEntryTypeID = Value
        End Set
    End Property

    ''' <summary>
    ''' Both this property and ThirdPartyClients bind grdThirdPartyInvoices, so whichever was
    ''' assigned last is what the grid shows. Fill chooses which view renders it according to the
    ''' client type.
    ''' </summary>
    Public Property ClientThirdPartyInvoices() As DevExpress.Xpo.XPView Implements MPPresenter.IInvoiceMaster.ClientThirdPartyInvoices
        Get
            Return _clientThirdPartyInvoices
        End Get
        Set(ByVal value As DevExpress.Xpo.XPView)
            _clientThirdPartyInvoices = value
            grdThirdPartyInvoices.DataSource = _clientThirdPartyInvoices
        End Set
    End Property


    ''' <summary>
    ''' CreateNewPayment sets this to True; nothing in this class sets it back to False.
    ''' </summary>
    Public Property IsNewPayment As Boolean
        Get
            Return _IsNewPayment
        End Get
        Set(value As Boolean)
            _IsNewPayment = value
        End Set
    End Property

    Public Property ThirdPartyClients() As DevExpress.Xpo.XPView Implements MPPresenter.IInvoiceMaster.ThirdPartyClients
        Get
            Return _thirdPartyClients
        End Get
        Set(ByVal value As DevExpress.Xpo.XPView)
            _thirdPartyClients = value
            grdThirdPartyInvoices.DataSource = _thirdPartyClients
        End Set
    End Property


    ''' <summary>
    ''' Looks the client up in the session on every read, so it needs _clientGUIDToBeCharged to name
    ''' a client the session can load.
    ''' </summary>
    Public ReadOnly Property ClientFirstLastName As String

        Get
            Return _session.GetObjectByKey(Of Data.Client)(_clientGUIDToBeCharged).ClientFirstLastName
        End Get
    End Property

    Public WriteOnly Property InvoiceStatusList() As DevExpress.Xpo.XPCollection(Of Data.InvoiceStatus) Implements IInvoiceMaster.InvoiceStatusList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.InvoiceStatus))
            ddStatus.DataSource = value
        End Set
    End Property

#End Region

#Region " Constructors "

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Lets the creator state whether the control is hosted from client details instead of setting
    ''' FromClientDetails afterwards.
    ''' </summary>
    Public Sub New(ByVal SentFromClientDetails As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call

        FromClientDetails = SentFromClientDetails
    End Sub

#End Region

    ''' <summary>
    ''' Prepares the control for one client. The steps run in this order: clear the find filter,
    ''' store the client, type and client kind, hide all three editors, and build a fresh presenter.
    ''' Next it enables the New buttons from CanEdit, optionally starts a new payment or invoice,
    ''' and finally configures the grids for the client kind. It must run before
    ''' ReloadTransactionList, which uses the presenter that only this method assigns.
    ''' </summary>
    Public Sub Fill(ByVal ClientGUIDToBeCharged As System.Guid,
                    ByVal ClientEntryType As MPPresenter.ApplicationEnums.ClientType,
                    Optional ByVal TransType As Data.TransactionType = Data.TransactionType.None)


        'Ensure that ApplyFindFilter string in the Find Panel is cleared
        gvTransactions.ApplyFindFilter("")

        ' Unlike CreateNewInvoice and CreateNewPayment, this path does not check for an empty GUID
        ' before the Select below can open a new record.
        _clientGUIDToBeCharged = ClientGUIDToBeCharged
        _transType = TransType
        _clientEntryTypeID = ClientEntryType


        ' Hides any record left open from a previous client before the new presenter and data
        ' arrive.
        ctlInvoice.Visible = False
        ctlPayment.Visible = False
        ctlRefund.Visible = False

        ' A new presenter is made on each call, bound to the shared _session and to this view
        ' through IInvoiceMaster.
        presenter = New InvoiceMasterPresenter(_session, Me)

        'Set button state based on user permissions
        btnNewPayment.Enabled = CanEdit
        btnNewInvoice.Enabled = CanEdit
        btnNewCredit.Enabled = CanEdit


        ' Only GLPayment and GLInvoice open an editor here. None, the default, and every other
        ' type leave all editors hidden until a row is chosen.
        Select Case _transType
            Case Data.TransactionType.GLPayment
                NewPayment()
            Case Data.TransactionType.GLInvoice
                NewInvoice()
        End Select

        ' Private clients see third-party invoices and no referenced-client column. WorkCover
        ' clients see linked clients, with the referenced-client column shown at position 4. Other
        ' client kinds keep whatever grid settings the previous call left.
        Select Case ClientEntryType
            Case MPPresenter.ApplicationEnums.ClientType.Private
                grdThirdPartyInvoices.MainView = gvThirdPartyInvoices
                colGLReferenceToClientGUID.Visible = False
                gvTransactions.OptionsView.ShowAutoFilterRow = False
            Case MPPresenter.ApplicationEnums.ClientType.WorkCover

                grdThirdPartyInvoices.MainView = gvLinkedClients
                colGLReferenceToClientGUID.VisibleIndex = 4
                colGLReferenceToClientGUID.Visible = True
                gvLinkedClients.OptionsView.ShowGroupPanel = False
                gvTransactions.OptionsView.ShowAutoFilterRow = False


        End Select

    End Sub

    ''' <summary>
    ''' Finds the open form named MainForm and asks it to sync the Transactions scope group. This
    ''' assumes that form is open.
    ''' </summary>
    Private Sub SyncTransactions()
        Dim tMainForm As MainForm
        tMainForm = My.Application.OpenForms("MainForm")
        tMainForm.SyncGroup(MPSync.MPSync.ScopeGroup.Transactions)

    End Sub

    ''' <summary>
    ''' Syncs first and reloads second, so the reload reads the synced records. The buttons are then
    ''' re-enabled from CanEdit because Load starts them disabled.
    ''' </summary>
    Public Sub ReloadTransactionList() Implements IInvoiceMaster.ReloadTransactionList
        SyncTransactions()
        presenter.ReloadTransactions()
        btnNewPayment.Enabled = CanEdit
        btnNewInvoice.Enabled = CanEdit
        btnNewCredit.Enabled = CanEdit
    End Sub

    Private Sub InvoiceMasterView_Load(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load

        ' Created on the same session as the presenter and the client lookups.
        DummyGL = New Data.GeneralLedger(_session)

        ' In the designer the field-initialised editors are kept. At run time fresh editors
        ' replace them before they are docked.
        If Not Me.DesignMode Then

            ctlInvoice = New InvoiceView(Me)
            ctlPayment = New PaymentView(Me)
            ctlRefund = New RefundView(Me)

        End If

        ' All three editors fill the same panel and start hidden; from here on, visibility alone
        ' decides which one the user sees.
        ctlInvoice.Visible = False
        ctlInvoice.Dock = DockStyle.Fill
        PanelControl1.Controls.Add(ctlInvoice)


        ctlPayment.Visible = False
        ctlPayment.Dock = DockStyle.Fill
        PanelControl1.Controls.Add(ctlPayment)

        ctlRefund.Visible = False
        ctlRefund.Dock = DockStyle.Fill
        PanelControl1.Controls.Add(ctlRefund)


        'Disable controls until required events trigger them to be enabled
        btnNewInvoice.Enabled = False
        btnNewPayment.Enabled = False
        btnNewCredit.Enabled = False


        ' Permission 2001 governs edit, delete and void together, while refund is checked
        ' separately with 2010. These values are set after the buttons were disabled, so the
        ' buttons stay off until Fill or ReloadTransactionList re-enables them.
        CanEdit = Data.PermissionsManager.HasPermission(2001)
        CanDelete = CanEdit
        CanVoid = CanEdit
        CanRefund = Data.PermissionsManager.HasPermission(2010)


        ' The InvoicePrinted column is shown only when the configuration reports that
        ' printed-invoice confirmation is on.
        gvTransactions.Columns("InvoicePrinted").Visible = Data.Utils.GetConfirmInvoicePrintedOK

        'We initially want to have the PrintedColumn have no editor, so that we do not see a <None> option
        grdTransactions.RepositoryItems.Add(emptyEditor)

    End Sub

    'HideControls only when Client Detail Console is loaded to prevent UI Performance when loading G.L. tab in Client Details
    Public Sub HideControls()

        ' Each editor is hidden only when its reference is set.
        If Not ctlPayment Is Nothing Then ctlPayment.Visible = False
        If Not ctlInvoice Is Nothing Then ctlInvoice.Visible = False
        If Not ctlRefund Is Nothing Then ctlRefund.Visible = False
    End Sub

    ''' <summary>
    ''' Get or Set the list of clients that the current user has access to
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property ClientList() As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList)
        Get
            ' An unbound lookup is reported as Nothing.
            If IsNothing(ddClient.DataSource) Then
                Return Nothing
            End If
            Return ddClient.DataSource
        End Get
        Set(ByVal value As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList))
            ' ddClient becomes the editor of the referenced-client column, so GUIDs there display
            ' as client names. ddLCClient is given the same list for the linked-clients view.
            ddClient.DataSource = value
            colGLReferenceToClientGUID.ColumnEdit = ddClient
            ddLCClient.DataSource = value
            ddLCClient.ValueMember = "ClientGUID"
            ddLCClient.DisplayMember = "ClientFirstLastName"

        End Set
    End Property

    'Creates a new invoice if an account has been selected
    Private Sub btnNewInvoice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewInvoice.Click
        CreateNewInvoice()
    End Sub

    Friend Sub CreateNewInvoice()
        ' Requires a non-empty client GUID. The referenced client is reset to Guid.Empty so a
        ' manual invoice does not inherit the previously selected row's reference.
        If Not IsNothing(_clientGUIDToBeCharged) AndAlso Not Guid.Empty.Equals(_clientGUIDToBeCharged) Then
            ReferencedClientGUID = Nothing
            NewInvoice()

        Else
            XtraMessageBox.Show("Please select a Client before creating a new Invoice")
            Return

        End If
    End Sub

    Friend Sub CreateNewQuote()
        ' Same guard and reset as CreateNewInvoice, but it creates a quote.
        If Not IsNothing(_clientGUIDToBeCharged) AndAlso Not Guid.Empty.Equals(_clientGUIDToBeCharged) Then
            ReferencedClientGUID = Nothing
            NewQuote()
        Else
            XtraMessageBox.Show("Please select a Client before creating a new Quote")
            Return
        End If
    End Sub

    ''' <summary>
    ''' Shows the invoice editor and creates an invoice for the current client and reference while
    ''' binding is suspended. It then adds the first item only if creation succeeded.
    ''' </summary>
    Private Sub NewInvoice()

        Dim crs As Cursor = Cursor.Current

        Try
            Cursor.Current = Cursors.WaitCursor

            ' Binding stays suspended while the editor is shown and the new record is created, and
            ' it is resumed before the result is checked, so a failure still leaves binding
            ' active.
            ctlInvoice.InvoicesBindingSource.SuspendBinding()
            ControlVisibilty(False, True, False)
            Dim Return_invoiceID As Integer = ctlInvoice.AddNewInvoice(_clientGUIDToBeCharged, _referencedClientGUID, False)
            ctlInvoice.InvoicesBindingSource.ResumeBinding()

            ' -1 is AddNewInvoice's signal that no invoice ID could be obtained. The Return skips
            ' AddInvoiceItem, and the Finally block still restores the cursor.
            If Return_invoiceID = -1 Then

                XtraMessageBox.Show("Unable to get the next InvoiceID", "Invoice record cannot be created", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

        Finally
            Cursor.Current = crs

        End Try

        ' Reached only after a successful create, with the cursor already restored.
        ctlInvoice.AddInvoiceItem()

    End Sub

    ''' <summary>
    ''' Mirrors NewInvoice but passes True as the third argument of AddNewInvoice and reports
    ''' failures as a quote.
    ''' </summary>
    Private Sub NewQuote()

        Dim crs As Cursor = Cursor.Current

        Try
            Cursor.Current = Cursors.WaitCursor

            ctlInvoice.InvoicesBindingSource.SuspendBinding()
            ControlVisibilty(False, True, False)
            Dim Return_quoteID As Integer = ctlInvoice.AddNewInvoice(_clientGUIDToBeCharged, _referencedClientGUID, True)
            ctlInvoice.InvoicesBindingSource.ResumeBinding()

            If Return_quoteID = -1 Then

                XtraMessageBox.Show("Unable to get the next QuoteID", "Quote record cannot be created", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

        Finally
            Cursor.Current = crs

        End Try

        ctlInvoice.AddInvoiceItem()

    End Sub

    ''' <summary>
    ''' Add a new invoice based on an appointment
    ''' </summary>
    Public Sub NewAppointmentInvoice(ByVal Appointment As Data.Appointments,
                                     ByVal lClientGUIDToBeCharged As System.Guid,
                                     ByVal lReferencedClientGUID As System.Guid)

        ' The shared client fields are set before the editor is asked to build the invoice from
        ' the appointment.
        _clientGUIDToBeCharged = lClientGUIDToBeCharged
        _referencedClientGUID = lReferencedClientGUID


        ' Unlike NewInvoice, the invoice editor is made visible only after a successful create.
        If ctlInvoice.AddNewInvoice(Appointment) = -1 Then

            XtraMessageBox.Show("Unable to get the next InvoiceID", "Invoice record cannot be created", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ControlVisibilty(False, True, False)

        'If invoicing a private client, we add a payment by default

        If Me.ClientEntryTypeID = MPPresenter.ApplicationEnums.ClientType.Private Then
            ' Only Private clients reach this call; every other client kind leaves through Exit
            ' Sub without a payment being added.
            ctlInvoice.AddNewPayment()
        Else
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Add a new quote based on an appointment
    ''' </summary>
    Public Sub NewAppointmentQuote(ByVal Appointment As Data.Appointments,
                                     ByVal lClientGUIDToBeCharged As System.Guid,
                                     ByVal lReferencedClientGUID As System.Guid)

        ' Same as NewAppointmentInvoice, without the default payment.
        _clientGUIDToBeCharged = lClientGUIDToBeCharged
        _referencedClientGUID = lReferencedClientGUID

        If ctlInvoice.AddNewQuote(Appointment) = -1 Then
            XtraMessageBox.Show("Unable to get the next QuoteID", "Quote record cannot be created", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ControlVisibilty(False, True, False)

        Exit Sub

    End Sub
    ''' <summary>
    ''' Link an appointment to an existing quote
    ''' </summary>
    Public Sub LinkAppointmentToQuote(ByVal Appointment As Data.Appointments,
                                     ByVal lClientGUIDToBeCharged As System.Guid,
                                     ByVal lReferencedClientGUID As System.Guid,
                                      ByVal quote As Data.GeneralLedger)

        _clientGUIDToBeCharged = lClientGUIDToBeCharged
        _referencedClientGUID = lReferencedClientGUID

        ' No ID is allocated here, so no -1 check is needed before the invoice editor is shown.
        ctlInvoice.LinkAppointmentToQuote(Appointment, quote)

        ControlVisibilty(False, True, False)

        Exit Sub

    End Sub


    Public Sub NewPartialAppointmentInvoice(ByVal lAppointmentGUID As System.Guid, _
                                            ByVal lThirdPartyGUIDToBeCharged As System.Guid, _
                                            ByVal lReferencedClientGUID As System.Guid, _
                                            ByVal lAmountToBeCharged As Decimal)
        ' The third party becomes the charged client for the shared fields, and the referenced
        ' client keeps the other party. Both are also passed straight to AddNewPartialInvoice.
        _clientGUIDToBeCharged = lThirdPartyGUIDToBeCharged
        _referencedClientGUID = lReferencedClientGUID

        Dim Return_invoiceID As Integer

        Return_invoiceID = ctlInvoice.AddNewPartialInvoice(lAppointmentGUID, _
                    lThirdPartyGUIDToBeCharged, lReferencedClientGUID, _
                    lAmountToBeCharged)

        If Return_invoiceID = -1 Then

            XtraMessageBox.Show("Unable to get the next InvoiceID", "Invoice record cannot be created", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ControlVisibilty(False, True, False)

    End Sub

    'Creates a new payment if an account has been selected
    Friend Sub CreateNewPayment()
        ' Requires a non-empty client GUID and flags the payment as new before opening it; the
        ' Fill path into NewPayment does not set this flag.
        If Not IsNothing(_clientGUIDToBeCharged) AndAlso _
            Not Guid.Empty.Equals(_clientGUIDToBeCharged) Then
            Me.IsNewPayment = True
            NewPayment()
        Else
            XtraMessageBox.Show("Please select a Client before creating a new record")
            Return
        End If

    End Sub

    'Creates a new payment if an account has been selected
    Private Sub btnNewPayment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewPayment.Click
        CreateNewPayment()
    End Sub

    ''' <summary>
    ''' Creates a payment for the charged client, with no reference client, and defaults its
    ''' location to that of the invoice currently on screen, if any.
    ''' </summary>
    Private Sub NewPayment()

        Dim Return_paymentID As Integer
        Dim OpenInvoiceGLLocationID As Integer?
        Dim crs As Cursor = Cursor.Current

        Try
            Cursor.Current = Cursors.WaitCursor

            'refund location based on open invoice
            If Not ctlInvoice.Visible Then
                OpenInvoiceGLLocationID = Nothing
            Else
                ' The null-conditional operator yields Nothing when the visible editor has no
                ' invoice loaded.
                OpenInvoiceGLLocationID = ctlInvoice.Invoice?.GLLocationID
            End If

            ControlVisibilty(True, False, False)

            Return_paymentID = ctlPayment.AddNewPayment(_clientGUIDToBeCharged, Nothing, OpenInvoiceGLLocationID)

            ' -1 means no payment ID was obtained; the payment editor is already visible at this
            ' point.
            If Return_paymentID = -1 Then

                XtraMessageBox.Show("Unable to get the next ID", "Record cannot be created", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If


        Finally
            Cursor.Current = crs

        End Try

    End Sub

#Region "Transaction Grid Click events and Properties"

    Private Sub gvTransactions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvTransactions.Click
        LoadTransaction()
    End Sub

    Private Sub gvTransactions_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvTransactions.KeyUp
        ' Only Up and Down load the newly focused row; other keys leave the open record unchanged.
        If e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up Then LoadTransaction()
    End Sub

    ''' <summary>
    ''' Focuses the row whose GLGUID matches and opens it; when no row matches, nothing changes.
    ''' </summary>
    Public Sub LoadTransaction(ByVal GLGUID As Guid)

        Dim rowHandle As Integer = GetRowHandleByColumnValue(Me.gvTransactions, GLGUID)

        ' Integer.MinValue is GetRowHandleByColumnValue's not-found value.
        If rowHandle <> Integer.MinValue Then
            gvTransactions.FocusedRowHandle = rowHandle
            LoadTransaction()
        End If
    End Sub

    ''' <summary>
    ''' Walks positions 0 to RowCount - 1 and returns the position of the first row whose
    ''' Transactions.GLGUID equals value. It returns Int32.MinValue when none match, and rows for
    ''' which GetRow gives Nothing are skipped.
    ''' </summary>
    Private Function GetRowHandleByColumnValue(ByVal grdview As DevExpress.XtraGrid.Views.Grid.GridView, ByVal value As Object) As Integer

        Dim resultRowHandle As Integer = Int32.MinValue

        For i As Integer = 0 To grdview.RowCount - 1
            Dim rowHandle As Integer = grdview.GetVisibleIndex(i)
            If Not IsNothing(grdview.GetRow(rowHandle)) Then
                If DirectCast(grdview.GetRow(rowHandle), Data.Transactions).GLGUID.Equals(value) Then
                    Return i
                End If
            End If

        Next
        Return resultRowHandle
    End Function

    ''' <summary>
    ''' Opens the focused grid row after protecting unsaved edits. An unsaved invoice or payment
    ''' goes through that editor's SaveChanges, and any other unsaved record stops the load with a
    ''' warning. An empty list hides everything. Otherwise the focused row's client GUIDs become the
    ''' shared state, and GetTransactionDetails opens the right editor.
    ''' </summary>
    Private Sub LoadTransaction()

        Dim SaveCancelled As Boolean
        Dim RecordStatus As Boolean

        ' Nothing is loaded until a data source has been bound.
        If IsNothing(TransactionList) Then Return

        'Ensure that the current Invoice form is saved before loading another invoice

        If UnsavedRecordInForm() Then
            'If the Invoice User Control is Visible, we test its datasource for changes and save/cancel appropriately
            If ctlInvoice.Visible Then
                ' SaveChanges reports through its ByRef flag; True keeps the current record open,
                ' and False reloads the list before the new row is read.
                ctlInvoice.SaveChanges(SaveCancelled)
                If SaveCancelled Then
                    Return
                Else
                    ReloadTransactionList()
                End If
            ElseIf ctlPayment.Visible Then
                ' Same pattern for payments: True from SaveChanges stops the load.
                ctlPayment.SaveChanges(RecordStatus)
                If RecordStatus Then
                    Return
                Else
                    ReloadTransactionList()
                End If


            Else

                ' Reached when the unsaved record is in the refund editor, since invoice and
                ' payment were handled above.
                XtraMessageBox.Show("Please click Cancel or Save on the current open record before continuing",
                                    "Current record has not been saved/cancelled",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Warning)

                Return
            End If
        End If

        ' With zero transactions both the editors and the grid itself are hidden.
        If TransactionList.Count = 0 Then
            ControlVisibilty(False, False, False)
            grdTransactions.Visible = False
            Return
        End If

        If Not IsNothing(gvTransactions.GetFocusedRow) Then

            _transaction = DirectCast(gvTransactions.GetFocusedRow, Data.Transactions)
            _clientGUIDToBeCharged = _transaction.ClientGUID
            ' A DBNull reference maps to Guid.Empty, the same value the manual create paths use
            ' for no reference.
            If IsDBNull(_transaction.GLReferenceToClientGUID) Then
                _referencedClientGUID = Guid.Empty
            Else
                _referencedClientGUID = _transaction.GLReferenceToClientGUID
            End If

            GetTransactionDetails()

            grdTransactions.Visible = True
            Return

        End If
    End Sub

    ''' <summary>
    ''' Checks the invoice header and then each of its items, followed by the payment and the
    ''' refund. Only a visible editor counts, so a hidden editor with pending edits returns False.
    ''' </summary>
    Public Function UnsavedRecordInForm() As Boolean
        If ctlInvoice.Visible AndAlso Not IsNothing(ctlInvoice.Invoice) Then
            'Test if InvoiceItem HasChanges
            'If HasChanges in GLdirectly or in InvoiceItems - return True
            If ctlInvoice.Invoice.HasChanges() Then Return True
            For Each tInvoiceItem As Data.InvoicesItems In ctlInvoice.Invoice.InvoicesItems
                If tInvoiceItem.HasChanges() Then Return True
            Next
        End If

        If ctlPayment.Visible AndAlso ctlPayment.Payment.HasChanges() Then
            Return True
        ElseIf ctlRefund.Visible AndAlso ctlRefund.Refund.HasChanges Then
            Return True
        End If
        Return False

    End Function

    ''' <summary>
    ''' Fills in blank referenced-client cells on rows with transaction type ID 2. For example, a
    ''' ClientQty of 3 shows "Multiple Clients", while 1 or 0 shows "Client Name Hidden"; cells that
    ''' already have text are left alone.
    ''' </summary>
    Private Sub gvTransactions_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles gvTransactions.CustomColumnDisplayText
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = TryCast(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        If e.Column Is colGLReferenceToClientGUID Then
            If String.IsNullOrEmpty(e.DisplayText) AndAlso
                CInt(view.GetListSourceRowCellValue(e.ListSourceRowIndex, colGLTransactionTypeID)) = 2 Then
                If CInt(view.GetListSourceRowCellValue(e.ListSourceRowIndex, colClientQty)) > 1 Then
                    e.DisplayText = "Multiple Clients"
                Else
                    e.DisplayText = "Client Name Hidden"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws column captions vertically. The caption rectangle is kept, the header is painted with
    ''' an empty caption, and the column caption is drawn into the saved rectangle with vertical,
    ''' no-wrap formatting and an ellipsis. Handled = True stops the grid from drawing its usual
    ''' horizontal caption over it.
    ''' </summary>
    Private Sub gvTransactions_CustomDrawColumnHeader(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles gvTransactions.CustomDrawColumnHeader

        Dim r As Rectangle = e.Info.CaptionRect

        e.Info.Caption = ""
        e.Painter.DrawObject(e.Info)

        If e.Column IsNot Nothing Then
            ' The graphics state is saved and restored so the vertical text settings do not leak
            ' into later painting.
            Dim gs As System.Drawing.Drawing2D.GraphicsState = e.Graphics.Save()
            Dim sf As New StringFormat()

            sf.Trimming = StringTrimming.EllipsisCharacter
            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.DirectionVertical Or StringFormatFlags.NoWrap


            e.Graphics.DrawString(e.Column.Caption, e.Appearance.Font, e.Appearance.GetForeBrush(e.Cache), r, sf)
            e.Graphics.Restore(gs)
        End If
        e.Handled = True

    End Sub

    Private Sub gvTransactions_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvTransactions.CustomRowCellEdit
        If e.Column.FieldName = "InvoicePrinted" Then
            ' Only rows with type ID 1 lose the InvoicePrinted editor; other rows keep the
            ' column's own editor.
            If CInt(gvTransactions.GetRowCellValue(e.RowHandle, colGLTransactionTypeID)) = 1 Then
                e.RepositoryItem = emptyEditor
            End If
        End If
    End Sub

    Private Sub gvTransactions_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gvTransactions.DataSourceChanged
        ' CalculateBalance looks the client up by this GUID, so a list bound before any client is
        ' set skips it.
        If ClientGUID = Guid.Empty Then Exit Sub
        CalculateBalance()
    End Sub

    ''' <summary>
    ''' Opens a record by GUID and type without going through the grid. Only the GLInvoice case
    ''' refreshes _transaction and the client GUIDs from the focused row; the other cases load by
    ''' GUID alone.
    ''' </summary>
    Public Sub LoadTransaction(ByVal GLGUID As System.Guid, ByVal TransactionType As Data.TransactionType)

        Select Case TransactionType
            Case Data.TransactionType.GLInvoice
                If Not IsNothing(gvTransactions.GetFocusedRow) Then
                    _transaction = DirectCast(gvTransactions.GetFocusedRow(), Data.Transactions)
                    _clientGUIDToBeCharged = _transaction.ClientGUID

                    If IsDBNull(_transaction.GLReferenceToClientGUID) Then
                        _referencedClientGUID = Guid.Empty
                    Else
                        _referencedClientGUID = _transaction.GLReferenceToClientGUID
                    End If
                End If

                ctlInvoice.LoadInvoice(GLGUID)

                ' For WorkCover clients the third-party group is shown for invoices and quotes and
                ' hidden for payments and credits.
                If Me.ClientEntryTypeID = ApplicationEnums.ClientType.WorkCover Then
                    grdThirdPartyInvoicesLayoutGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If

                If Me.ClientEntryTypeID = ApplicationEnums.ClientType.WorkCover Then
                    GetThirdPartyClients(GLGUID)

                End If
                ControlVisibilty(False, True, False)

            Case Data.TransactionType.GLPayment
                ctlPayment.LoadPayment(GLGUID)

                If Me.ClientEntryTypeID = ApplicationEnums.ClientType.WorkCover Then
                    grdThirdPartyInvoicesLayoutGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If
                ControlVisibilty(True, False, False)

            Case Data.TransactionType.GLCredit
                ctlRefund.LoadRefund(GLGUID)

                If Me.ClientEntryTypeID = ApplicationEnums.ClientType.WorkCover Then
                    grdThirdPartyInvoicesLayoutGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                End If

                ControlVisibilty(False, False, True)

            Case Data.TransactionType.GLQuote
                ctlInvoice.LoadQuote(GLGUID)

                If Me.ClientEntryTypeID = ApplicationEnums.ClientType.WorkCover Then
                    grdThirdPartyInvoicesLayoutGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If

                If Me.ClientEntryTypeID = ApplicationEnums.ClientType.WorkCover Then
                    GetThirdPartyClients(GLGUID)

                End If

                ControlVisibilty(False, True, False)

        End Select
        ' Runs after every case, so for WorkCover the final visibility comes from _transaction's
        ' type. For example, a quote leaves _transaction a quote, which is not GLInvoice, so the
        ' group ends hidden despite the Always set in the quote case.
        GetThirdPartyClients(GLGUID)
    End Sub

    ''' <summary>
    ''' For WorkCover clients the group shows only while the selected transaction is an invoice,
    ''' listing the clients in that invoice. Otherwise it is hidden. Non-WorkCover clients always
    ''' see it captioned as third-party invoices, with its binding left as it is.
    ''' </summary>
    Private Sub GetThirdPartyClients(ByVal GLGUID As System.Guid)
        If Me.ClientEntryTypeID = ApplicationEnums.ClientType.WorkCover Then
            If Not _transaction Is Nothing AndAlso _transaction.GLTransactionTypeID = Data.TransactionType.GLInvoice Then
                grdThirdPartyInvoicesLayoutGroup.Text = "Clients listed in the Selected Invoice..."
                grdThirdPartyInvoicesLayoutGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                ' The grid is unbound before the new view for GLGUID is assigned.
                ThirdPartyClients = Nothing
                ThirdPartyClients = Data.vwThirdPartyInvoiceClients.GetList(GLGUID)
            Else
                grdThirdPartyInvoicesLayoutGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Else
            grdThirdPartyInvoicesLayoutGroup.Text = "Third Party Invoices that reference this Client..."
            grdThirdPartyInvoicesLayoutGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

    End Sub
    ''' <summary>
    ''' Opens the editor for _transaction's type, marking invoices, quotes and payments as existing
    ''' records. It then adds an entry to MainForm's recent-transactions list and refreshes the
    ''' third-party group.
    ''' </summary>
    Private Sub GetTransactionDetails()
        Dim GLGUID As Guid
        Dim GLTransTypeID As Data.TransactionType
        GLGUID = _transaction.GLGUID
        GLTransTypeID = _transaction.GLTransactionTypeID

        Select Case GLTransTypeID
            Case Data.TransactionType.GLInvoice
                ctlInvoice.InvoiceIsNew = False
                ctlInvoice.LoadInvoice(GLGUID)
                ControlVisibilty(False, True, False)

            Case Data.TransactionType.GLQuote
                ctlInvoice.InvoiceIsNew = False
                ctlInvoice.LoadQuote(GLGUID)
                ControlVisibilty(False, True, False)

            Case Data.TransactionType.GLPayment
                ctlPayment.PaymentIsNew = False
                ctlPayment.LoadPayment(GLGUID)
                ControlVisibilty(True, False, False)

            Case Data.TransactionType.GLRefund
                ctlRefund.LoadRefund(GLGUID)
                ControlVisibilty(False, False, True)

        End Select
        'load recent transactions
        Dim strFriendlyDetails As String
        Select Case GLTransTypeID
            Case Data.TransactionType.GLInvoice
                ' The ID text is read only after the editor has loaded the record, so it belongs
                ' to this transaction. The format is GUID|ID - client name||type, and the type is
                ' an enum, so it formats as its member name. For example, an invoice whose ID box
                ' reads 57 gives "{GLGUID}|57 - {name}||GLInvoice".
                strFriendlyDetails = String.Format("{0}|{1} - {2}||{3}", GLGUID, ctlInvoice.InvoiceIDTextEdit.Text, CStr(ddClient.GetDisplayValueByKeyValue(ClientGUID)), GLTransTypeID)
            Case Data.TransactionType.GLPayment
                strFriendlyDetails = String.Format("{0}|{1} - {2}||{3}", GLGUID, ctlPayment.PaymentIDTextEdit.Text, CStr(ddClient.GetDisplayValueByKeyValue(ClientGUID)), GLTransTypeID)
            Case Data.TransactionType.GLRefund
                strFriendlyDetails = String.Format("{0}|{1} - {2}||{3}", GLGUID, ctlRefund.RefundIDTextEdit.Text, CStr(ddClient.GetDisplayValueByKeyValue(ClientGUID)), GLTransTypeID)
            Case Data.TransactionType.GLQuote
                strFriendlyDetails = String.Format("{0}|{1} - {2}||{3}", GLGUID, ctlInvoice.InvoiceIDTextEdit.Text, CStr(ddClient.GetDisplayValueByKeyValue(ClientGUID)), GLTransTypeID)
            Case Else
                strFriendlyDetails = ""
        End Select

        ' Types not listed above produce an empty string and are kept out of the recent list.
        If Not String.Empty.Equals(strFriendlyDetails) Then
            Dim tMainForm As MainForm
            tMainForm = My.Application.OpenForms("MainForm")
            tMainForm.AddToMostRecentList(strFriendlyDetails, tMainForm.arMRUTransactionList)
        End If

        'document workcover invoice
        GetThirdPartyClients(GLGUID)
    End Sub

    ''' <summary>
    ''' Reads BalanceOwing for the charged client from the session and shows it as currency in the
    ''' current culture. Zero and positive balances are green and negatives are red; the elapsed
    ''' time in ticks, each 100 nanoseconds, goes to debug output.
    ''' </summary>
    Public Sub CalculateBalance() Implements IInvoiceMaster.CalculateBalance

        Dim tmpStartTime As DateTime = Now
        Dim BalanceOwing As Decimal = _session.GetObjectByKey(Of Data.Client)(_clientGUIDToBeCharged).BalanceOwing
        OutstandingBalanceLabel.Text = Format(BalanceOwing, "c")
        If BalanceOwing >= 0 Then
            OutstandingBalanceLabel.BackColor = Color.Green
        Else
            OutstandingBalanceLabel.BackColor = Color.Red
            BalanceOwing = BalanceOwing * -1
        End If

        Dim TotalTicks As Long
        TotalTicks = (Now.Ticks - tmpStartTime.Ticks)
        Debug.Print(Now.ToString("HH:mm:ss.fff") & " balance = " & TotalTicks)

    End Sub

    ''' <summary>
    ''' Sets each editor's visibility to its argument, so passing a single True leaves exactly one
    ''' editor shown, and three False values hide them all.
    ''' </summary>
    Private Sub ControlVisibilty(ByVal PaymentControlVisible As Boolean, _
                                 ByVal InvoiceControlVisible As Boolean, _
                                 ByVal CreditControlVisible As Boolean)
        'Ensure that only the appropriate Data Entry control is visible
        If Not ctlPayment Is Nothing Then ctlPayment.Visible = PaymentControlVisible
        If Not ctlInvoice Is Nothing Then ctlInvoice.Visible = InvoiceControlVisible
        If Not ctlRefund Is Nothing Then ctlRefund.Visible = CreditControlVisible
        ' Processes pending window messages so the change is painted before the caller continues
        ' with slower work; queued clicks or keys can also be handled here.
        Application.DoEvents()


    End Sub
#End Region

    ''' <summary>
    ''' Focuses the row whose GLGUID matches and stores it as Transaction. Unlike LoadTransaction,
    ''' it opens no editor.
    ''' </summary>
    Public Sub GetTransactionByInvPayGUID(ByVal InvPayGUID As System.Guid)
        If IsNothing(TransactionList) Then Exit Sub

        For i As Integer = 0 To gvTransactions.DataRowCount - 1

            ' The loop runs over data-row indexes, which GetRowHandle converts into the handles
            ' GetRow and FocusedRowHandle need.
            Dim trans As Data.Transactions = DirectCast(gvTransactions.GetRow(gvTransactions.GetRowHandle(i)), Data.Transactions)

            If Not trans Is Nothing AndAlso InvPayGUID.Equals(trans.GLGUID) Then

                gvTransactions.FocusedRowHandle = gvTransactions.GetRowHandle(i)
                Me.Transaction = trans
                Return
            End If
        Next
    End Sub

    Private Sub InvoiceIDHyperLinkEdit_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles InvoiceIDHyperLinkEdit.OpenLink

        ' For Private clients the link opens an invoice from the focused third-party invoice row,
        ' using its colTPName and colTPGLGUID values as GUIDs. Other clients open the focused
        ' linked client's record. Either way the parent form must be an InvoiceMasterForm.
        If Me.ClientEntryTypeID = MPPresenter.ApplicationEnums.ClientType.Private Then

            Dim frm As InvoiceMasterForm = DirectCast(Me.ParentForm, InvoiceMasterForm)
            frm.LoadGLRecord(CType(gvThirdPartyInvoices.GetFocusedRowCellValue(colTPName), System.Guid), CType(gvThirdPartyInvoices.GetFocusedRowCellValue(colTPGLGUID), System.Guid), Data.TransactionType.GLInvoice)

        Else
            Dim frm As InvoiceMasterForm = DirectCast(Me.ParentForm, InvoiceMasterForm)

            frm.LoadGLRecord(CType(gvLinkedClients.GetFocusedRowCellValue(colLCClientGUID), System.Guid))

        End If

    End Sub

    Private Sub gvTransactions_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvTransactions.RowStyle

        ' Only the focused row is drawn in bold; a new Font is built from the row's current font.
        If e.RowHandle = gvTransactions.FocusedRowHandle Then
            Dim CurrentFont As Font = e.Appearance.Font
            e.Appearance.Font = New Font(CurrentFont, FontStyle.Bold)
        End If
    End Sub

    ''' <summary>
    ''' Raised when a stored layout does not match the current layout version. The in-memory
    ''' designer layout is put back on the grid and the whole saved subtree is deleted, so both
    ''' saved layouts are discarded; False means a missing key does not throw.
    ''' </summary>
    Private Sub gvTransactions_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles gvTransactions.LayoutUpgrade, InvoiceMasterLayoutControl.LayoutUpgrade
        ' The stream was written to in LoadLayout, so it is rewound before it is read.
        _defaultLayout.Position = 0
        gvTransactions.RestoreLayoutFromStream(_defaultLayout)
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree(InvoicingLayouts, False)
    End Sub

    ''' <summary>
    ''' The grid's current layout is saved to memory first so that a layout upgrade raised during
    ''' the registry restore has a default to return to. The snapshot is dropped once the grid
    ''' restore finishes.
    ''' </summary>
    Public Sub LoadLayout()
        _defaultLayout = New System.IO.MemoryStream
        gvTransactions.SaveLayoutToStream(_defaultLayout)

        Me.gvTransactions.RestoreLayoutFromRegistry(InvoicingLayouts + "TransactionGridView")
        _defaultLayout = Nothing

        Me.InvoiceMasterLayoutControl.RestoreLayoutFromRegistry(InvoicingLayouts + "InvoiceMasterView")
    End Sub

    ''' <summary>
    ''' Writes to the same two keys that LoadLayout reads.
    ''' </summary>
    Public Sub SaveLayout()
        Me.gvTransactions.SaveLayoutToRegistry(InvoicingLayouts + "TransactionGridView")
        Me.InvoiceMasterLayoutControl.SaveLayoutToRegistry(InvoicingLayouts + "InvoiceMasterView")
    End Sub
    ''' <summary>
    ''' Read from the application-wide settings on every access, never cached.
    ''' </summary>
    Public ReadOnly Property ShowDeletedVoidedTransactions() As Boolean Implements IInvoiceMaster.ShowDeletedVoidedTransactions
        Get
            Return My.Application.MPS.ShowDeletedVoidedTransactions
        End Get
    End Property

    Private Sub ToolTipController1_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        ' Supplies a tooltip only when nothing else has supplied one and the pointer is over
        ' grdTransactions.
        If e.Info Is Nothing AndAlso e.SelectedControl Is grdTransactions Then
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast((grdTransactions.FocusedView), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)
            ' Only Balance cells get a tooltip; the wording depends on the row's transaction type
            ' ID.
            If info.InRowCell AndAlso info.Column Is colBalance Then
                Dim text As String
                Select Case CInt(view.GetRowCellValue(info.RowHandle, colGLTransactionTypeID))
                    Case 1 'payment
                        text = String.Format("Credit of {0} available", view.GetRowCellDisplayText(info.RowHandle, info.Column))
                    Case 2 'invoice
                        text = String.Format("Balance owing is {0}", view.GetRowCellDisplayText(info.RowHandle, info.Column))
                    Case Else
                        text = view.GetRowCellDisplayText(info.RowHandle, info.Column)
                End Select
                'The ToolTip identifies an object via the Object parameter.
                Dim obj As String = String.Format("{0} - {1}", info.RowHandle, info.Column)
                Me.ToolTipController1.Rounded = True
                Me.ToolTipController1.ShowBeak = True
                e.Info = New DevExpress.Utils.ToolTipControlInfo(obj, text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Forwards the request to the invoice editor.
    ''' </summary>
    Public Sub LinkToBooking() Implements IInvoiceMaster.LinkToBooking
        ctlInvoice.LinkToBooking()
    End Sub


End Class
End Namespace

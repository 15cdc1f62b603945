' Hosts the invoice and payment editor for one client at a time and feeds it from a
' permission-filtered client lookup in the toolbar. Callers pick a client by setting
' ClientGUIDToBeCharged, after which SetClientDetails copies that GUID into the lookup editor and
' LoadClientDetails reads it back from there to fill the embedded InvoiceMasterView. Most entry
' points first check the view's UnsavedRecordInForm and refuse to continue while an edit is open.
' The cached client list, the selected client GUID and its ClientType are shared state that each
' of these steps reads or refreshes.
Imports vellaLix.MPPresenter.ApplicationEnums
Imports MPDatabase
Imports vellaLix.Data
Imports vellaLix.MPControls
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports System.IO

Namespace vellaLix.UI
Public Class InvoiceMasterForm


    ''' <summary>
    ''' Backing store for VwClientList; while Nothing, the property getter loads it on first read.
    ''' </summary>
    Private _vwClientList As ICollection(Of Data.UserVisibleClientList)

    Public InvMasterView As InvoiceMasterView
    Private _transType As TransactionType
    ''' <summary>
    ''' GUID of the client whose ledger is shown; Guid.Empty means no client is selected, which
    ''' disables the client-specific toolbar buttons.
    ''' </summary>
    Private _clientGUIDToBeCharged As Guid
    ''' <summary>
    ''' For third-party billing this holds the appointment's own client; LoadClientDetails resets
    ''' it, and the appointment entry points set it again afterwards.
    ''' </summary>
    Private _referencedClientGUID As Guid
    Private _amountToBeCharged As Decimal = 0
    Private _clientName As String
    ''' <summary>
    ''' Cached from the lookup row by GetClientEntryTypeID, so it follows the lookup data rather
    ''' than any value a caller assigned earlier.
    ''' </summary>
    Private _clientEntryTypeID As ClientType

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Me.Icon = My.Resources.lanvitor

        ' Add any initialization after the InitializeComponent() call.
        AddHandler baritmClient1.EditValueChanged, AddressOf baritmClient1_EditValueChanged
    End Sub

    Public Sub New(lClientGUIDToBeCharged As Guid, lTransactionType As TransactionType)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _clientGUIDToBeCharged = lClientGUIDToBeCharged
        _transType = lTransactionType


    End Sub


    Public Sub New(lClientGUIDToBeCharged As Guid, lReferencedClientGUID As Guid, lAmountToBeCharged As Decimal)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _clientGUIDToBeCharged = lClientGUIDToBeCharged
        _referencedClientGUID = lReferencedClientGUID
        _amountToBeCharged = lAmountToBeCharged
        _transType = TransactionType.Invoice

    End Sub


    Public Property TransType As TransactionType
        Get
            Return _transType
        End Get
        Set(value As TransactionType)
            _transType = value
        End Set
    End Property


    ''' <summary>
    ''' Refuses to close while the view has an unsaved record, clearing the shared
    ''' MainForm.OKToClose flag as well as cancelling this close; otherwise the grid layout is
    ''' persisted.
    ''' </summary>
    Private Sub InvoiceMasterForm_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If InvMasterView.UnsavedRecordInForm Then
            XtraMessageBox.Show("There is an unsaved record in the editor.  Please Save or Cancel your edit before closing.", "Unsaved Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MainForm.OKToClose = False
            e.Cancel = True
        Else
            InvMasterView.SaveLayout()
        End If
    End Sub

    Private Sub InvoiceMasterForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Clients are loaded before the view is created so the lookup has rows when
        ' GetClientEntryTypeID looks the preset client up.
        LoadClients()

        InvMasterView = New InvoiceMasterView(False)
        InvMasterView.Dock = DockStyle.Fill
        Me.Controls.Add(InvMasterView)
        InvMasterView.Visible = True
        InvMasterView.LoadLayout()
        SetButtonState()

        ' For a Guid, Nothing is Guid.Empty, so the first two tests agree; for the enum, Nothing
        ' is its zero value, so this branch runs when a non-zero transaction type was passed to
        ' the constructor.
        If _clientGUIDToBeCharged <> Nothing AndAlso _clientGUIDToBeCharged <> Guid.Empty AndAlso _transType <> Nothing Then
            GetClientEntryTypeID()

            InvMasterView.Fill(_clientGUIDToBeCharged, _clientEntryTypeID, _transType)
        ElseIf _clientGUIDToBeCharged <> Nothing AndAlso _clientGUIDToBeCharged <> Guid.Empty Then
            GetClientEntryTypeID()

            ' A client without a transaction type is opened with TransactionType.None.
            InvMasterView.Fill(_clientGUIDToBeCharged, _clientEntryTypeID, TransactionType.None)
        Else
            chkShowDeletedVoided.Checked = My.MyApplication.MPS.ShowDeletedVoidedTransactions
            ' With no preset client the view's controls are hidden until the user picks one from
            ' the lookup.
            InvMasterView.HideControls()
        End If
    End Sub

    Private Sub SetButtonState()
        ' IsNothing on a Guid, a value type, always returns False, so this reduces to "the GUID is
        ' not Guid.Empty"; the inner expression parses as (GUID = Empty) = False.
        Dim enableButtons As Boolean = If(Not IsNothing(_clientGUIDToBeCharged), (_clientGUIDToBeCharged = Guid.Empty = False), False)
        barbtnitmClientDetails.Enabled = enableButtons
        barbtnitmNewInvoice.Enabled = enableButtons
        barbtnitmNewPayment.Enabled = enableButtons
        barbtnitmStatement.Enabled = enableButtons
        barbtnitmQuote.Enabled = enableButtons
    End Sub

    Private Sub LoadClients()
        ' The result is assigned through the VwClientList setter, so the cache is already filled
        ' when SetClientSortOrder reads it back and the lazy getter does not call LoadClients
        ' again.
        VwClientList = PermissionsManager.ClientList(False, False, True, False, False)
        SetClientSortOrder(My.MyApplication.MPS.ClientNameLastFirst)
    End Sub

    ''' <summary>
    ''' Requires the charged client to be a row of the lookup's data source; otherwise the cast
    ''' yields Nothing and reading ClientEntryTypeID throws.
    ''' </summary>
    Private Sub GetClientEntryTypeID()
        ClientEntryTypeID = CType(CType(ClientGridLookupEdit.GetRowByKeyValue(ClientGUIDToBeCharged), UserVisibleClientList).ClientEntryTypeID, ClientType)
    End Sub

    ''' <summary>
    ''' Opens one ledger transaction for a client: selects the client, fills the view, loads the
    ''' transaction and records it in the main form's most-recent list.
    ''' </summary>
    Public Sub LoadGLRecord(_clientGUID As Guid, _gLGUID As Guid, _transactionType As TransactionType)

        If Not IsNothing(InvMasterView) Then
            If InvMasterView.UnsavedRecordInForm Then
                XtraMessageBox.Show("There is an unsaved Invoice or Payment in the Invoice editor.  Please Save or Cancel your edit before creating a new Invoice", "Unsaved Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Else
            ' A view created here is not added to the form's controls.
            InvMasterView = New InvoiceMasterView()
        End If


        ClientGUIDToBeCharged = _clientGUID
        ' SetClientDetails must run before LoadClientDetails, because LoadClientDetails reads the
        ' client from baritmClient1.EditValue and not from the field.
        SetClientDetails()
        If LoadClientDetails() Then
            Dim session As Session = New vellaLix.Data.UOWBPA()

            ' A fresh session is used only to confirm the ledger row exists; an unknown GUID
            ' leaves the client loaded but opens no transaction.
            If IsNothing(session.GetObjectByKey(Of GeneralLedger)(_gLGUID)) = True Then
                Exit Sub
            Else
                InvMasterView.GetTransactionByInvPayGUID(_gLGUID)
                InvMasterView.LoadTransaction(_gLGUID, _transactionType)

                Dim invoiceNumber As String
                ' The MRU entry has the form "<ledger GUID>|<ID shown in the editor> - <client
                ' name>||<type name>", e.g. "…|1042 - <name>||Invoice" for an invoice whose ID box
                ' shows 1042; types other than these three are not added.
                Select Case _transactionType
                    Case TransactionType.Invoice
                        invoiceNumber = _gLGUID.ToString & "|" & InvMasterView.ctlInvoice.InvoiceIDTextEdit.Text & " - " & ClientName & "||" & _transactionType.ToString
                    Case TransactionType.Payment
                        invoiceNumber = _gLGUID.ToString & "|" & InvMasterView.ctlPayment.PaymentIDTextEdit.Text & " - " & ClientName & "||" & _transactionType.ToString
                    Case TransactionType.Refund
                        invoiceNumber = _gLGUID.ToString & "|" & InvMasterView.ctlRefund.RefundIDTextEdit.Text & " - " & ClientName & "||" & _transactionType.ToString
                    Case Else
                        invoiceNumber = String.Empty
                End Select

                If String.Empty.Equals(invoiceNumber) = False Then
                    CType(My.Application.OpenForms("MainForm"), MainForm).AddToMostRecentList(invoiceNumber, CType(My.Application.OpenForms("MainForm"), MainForm).arMRUTransactionList)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects and fills a client without opening any transaction, under the same unsaved-record
    ''' guard.
    ''' </summary>
    Public Sub LoadGLRecord(_clientGUID As Guid)

        If Not IsNothing(InvMasterView) Then
            If InvMasterView.UnsavedRecordInForm Then
                XtraMessageBox.Show("There is an open Invoice or Payment in the Invoice editor.  Please Save or Cancel your edit before loading a Client Record", "Open Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Else
            InvMasterView = New InvoiceMasterView()
        End If


        ClientGUIDToBeCharged = _clientGUID
        SetClientDetails()
        LoadClientDetails()

    End Sub

    ''' <summary>
    ''' Resolves the client and transaction type from the stored ledger row and then uses the
    ''' three-argument overload. New Guid throws FormatException on a malformed string, and False is
    ''' returned only when the row is not found.
    ''' </summary>
    Public Function LoadGLRecord(_transactionGUID As String) As Boolean

        Dim glGUID = New Guid(_transactionGUID)

        Dim session As Session = New vellaLix.Data.UOWBPA()
        Dim gLTransaction = session.GetObjectByKey(Of GeneralLedger)(glGUID)

        If IsNothing(gLTransaction) Then
            XtraMessageBox.Show("Transaction not found in database", "Contoso Health - Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Dim parentClientGUID = gLTransaction.Client.ClientGUID
        ' The stored GLTransactionTypeID is cast straight to TransactionType, so both must share
        ' the same numeric values.
        Dim transactionType = CType(gLTransaction.GLTransactionTypeID, TransactionType)

        LoadGLRecord(parentClientGUID, glGUID, transactionType)
        Return True

    End Function

    ''' <summary>
    ''' Reports through ExitProcess whether the caller must stop; when an edit is open the lookup is
    ''' set back to the current client with the handler detached so the reset does not re-enter the
    ''' change handler.
    ''' </summary>
    Private Sub UnsavedRecord(ByRef ExitProcess As Boolean)

        ExitProcess = False

        If InvMasterView.UnsavedRecordInForm Then
            RemoveHandler baritmClient1.EditValueChanged, AddressOf baritmClient1_EditValueChanged
            baritmClient1.EditValue = ClientGUIDToBeCharged
            AddHandler baritmClient1.EditValueChanged, AddressOf baritmClient1_EditValueChanged

            XtraMessageBox.Show("There is an open Invoice or Payment in the Invoice editor.  Please Save or Cancel your edit before closing the Client Details.", "Open Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ExitProcess = True
        End If

    End Sub

    Private Sub barbtnitmGo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmGo.ItemClick

        Dim exitTheProcess As Boolean
        UnsavedRecord(exitTheProcess)
        If exitTheProcess Then Exit Sub

        ' Reloads only when a client is already selected, then refreshes the buttons from the
        ' resulting GUID.
        If _clientGUIDToBeCharged <> Nothing AndAlso _clientGUIDToBeCharged <> Guid.Empty Then
            LoadClientDetails()
        End If

        SetButtonState()

    End Sub

    ''' <summary>
    ''' Fills the view for the client currently in the lookup editor and returns whether that
    ''' worked. A key missing from the permission-filtered list is reported as not permitted, and
    ''' any exception during loading is shown and turned into False.
    ''' </summary>
    Private Function LoadClientDetails() As Boolean

        If IsNothing(CType(ClientGridLookupEdit.GetRowByKeyValue(baritmClient1.EditValue), UserVisibleClientList)) Then
            XtraMessageBox.Show("Not permitted to view this Client", "Contoso Health Invoicing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        Try

            ' The field is taken from the editor, so a caller's ClientGUIDToBeCharged only counts
            ' if SetClientDetails already pushed it into the editor.
            ClientGUIDToBeCharged = CType(baritmClient1.EditValue, Guid)
            ReferencedClientGUID = Nothing
            GetClientEntryTypeID()
            ClientName = CType(ClientGridLookupEdit.GetRowByKeyValue(ClientGUIDToBeCharged), UserVisibleClientList).ClientFirstLastName

            ' The view's client list is assigned only once here; the third-party branch below
            ' replaces it after reloading.
            If IsNothing(InvMasterView.ClientList) Then InvMasterView.ClientList = VwClientList
            InvMasterView.Fill(_clientGUIDToBeCharged, _clientEntryTypeID, TransactionType.None)

            Select Case _clientEntryTypeID
                Case ClientType.Client
                    barbtnitmClientDetails.Enabled = True
                Case ClientType.ThirdParty
                    ' For a third party the client list is reloaded and handed to the view again,
                    ' and the Client Details button is disabled because it opens a client view.
                    LoadClients()
                    InvMasterView.ClientList = VwClientList
                    barbtnitmClientDetails.Enabled = False
            End Select

            Return True

        Catch ex As Exception
            XtraMessageBox.Show("Error loading Transaction : " & ex.Message, "Contoso Health Invoicing", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try

    End Function

    Public Property ClientGUIDToBeCharged As Guid
        Get
            Return _clientGUIDToBeCharged
        End Get
        Set(value As Guid)
            _clientGUIDToBeCharged = value
        End Set
    End Property

    Public Property ReferencedClientGUID As Guid
        Get
            Return _referencedClientGUID
        End Get
        Set(value As Guid)
            _referencedClientGUID = value
        End Set
    End Property

    Public Property ClientName As String
        Get
            Return _clientName
        End Get
        Set(value As String)
            _clientName = value
            ' Setting the name also updates the window caption, e.g. "Invoices - " followed by the
            ' client's first/last name.
            Me.Text = "Invoices - " & value
        End Set
    End Property


    Public Property ClientEntryTypeID As ClientType
        Get
            Return _clientEntryTypeID
        End Get
        Set(value As ClientType)
            _clientEntryTypeID = value
        End Set
    End Property

    ''' <summary>
    ''' Lazy getter: the first read calls LoadClients, which fills the backing field through this
    ''' property's setter.
    ''' </summary>
    Public Property VwClientList As ICollection(Of UserVisibleClientList)
        Get
            If IsNothing(_vwClientList) Then
                LoadClients()
            End If
            Return _vwClientList
        End Get
        Set(value As ICollection(Of UserVisibleClientList))
            _vwClientList = value
        End Set
    End Property

    ''' <summary>
    ''' Makes sure the charged client is in the lookup's list, reloading the list once if not, then
    ''' selects it in the lookup; callers rely on this before LoadClientDetails.
    ''' </summary>
    Public Sub SetClientDetails()

        Dim Found As Boolean = False

        For Each clnt In VwClientList
            If Equals(clnt.ClientGUID, ClientGUIDToBeCharged) Then
                Found = True
                Exit For
            End If
        Next

        ' A client absent from the cached list, for example one added since the last load,
        ' triggers a full reload; if it is still absent, LoadClientDetails reports it as not
        ' permitted.
        If Not Found Then
            LoadClients()
        End If

        baritmClient1.EditValue = ClientGUIDToBeCharged

    End Sub

    ''' <summary>
    ''' The third party is charged while the referenced client is restored after LoadClientDetails,
    ''' because that call clears ReferencedClientGUID.
    ''' </summary>
    Public Sub CreatePartialAppointmentInvoice(lAppointmentGUID As Guid, lThirdPartyGUIDToBeCharged As Guid, lReferencedClientGUID As Guid, lAmountToBeCharged As Decimal)
        ClientEntryTypeID = ClientType.ThirdParty
        ClientGUIDToBeCharged = lThirdPartyGUIDToBeCharged
        SetClientDetails()

        If LoadClientDetails() Then
            ReferencedClientGUID = lReferencedClientGUID
            InvMasterView.NewPartialAppointmentInvoice(lAppointmentGUID, lThirdPartyGUIDToBeCharged, lReferencedClientGUID, lAmountToBeCharged)
        End If

    End Sub

    Public Sub CreateAppointmentInvoice(Appointment As Appointments, ClientOrThirdParty As ClientType, ThirdPartyGUID As Guid)
        If InvMasterView.UnsavedRecordInForm Then
            XtraMessageBox.Show("There is an open Invoice or Payment in the Invoice editor.  Please Save or Cancel your edit before creating a new Invoice", "Open Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' This value is overwritten by GetClientEntryTypeID inside LoadClientDetails, so the
        ' lookup row's type is what the view finally uses.
        ClientEntryTypeID = ClientOrThirdParty

        Select Case ClientOrThirdParty
            Case ClientType.Client
                ClientGUIDToBeCharged = Appointment.Client.ClientGUID

            Case ClientType.ThirdParty
                ClientGUIDToBeCharged = ThirdPartyGUID
        End Select
        SetClientDetails()
        If LoadClientDetails() Then
            ' A client pays for its own appointment with no referenced client; a third party is
            ' charged with the appointment's client recorded as the referenced one.
            Select Case ClientOrThirdParty
                Case ClientType.Client
                    ReferencedClientGUID = Nothing

                Case ClientType.ThirdParty
                    ReferencedClientGUID = Appointment.Client.ClientGUID
            End Select
            InvMasterView.NewAppointmentInvoice(Appointment, ClientGUIDToBeCharged, ReferencedClientGUID)
        End If
    End Sub

    ''' <summary>
    ''' Quotes are always raised against the appointment's own client, never a third party.
    ''' </summary>
    Public Sub CreateAppointmentQuote(Appointment As Appointments)
        If InvMasterView.UnsavedRecordInForm Then
            XtraMessageBox.Show("There is an open Invoice or Payment in the Invoice editor.  Please Save or Cancel your edit before creating a new Quote", "Open Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ClientEntryTypeID = ClientType.Client
        ClientGUIDToBeCharged = Appointment.Client.ClientGUID
        SetClientDetails()
        If LoadClientDetails() Then
            ReferencedClientGUID = Nothing
            InvMasterView.NewAppointmentQuote(Appointment, ClientGUIDToBeCharged, ReferencedClientGUID)
        End If
    End Sub


    ''' <summary>
    ''' Same client selection as CreateAppointmentQuote, then hands the existing quote to the view
    ''' for linking.
    ''' </summary>
    Public Sub LinkAppointmentToQuote(Appointment As Appointments, Quote As GeneralLedger)
        If InvMasterView.UnsavedRecordInForm Then
            XtraMessageBox.Show("There is an open Invoice or Payment in the Invoice editor.  Please Save or Cancel your edit before Link Appointment to Quote", "Open Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ClientEntryTypeID = ClientType.Client
        ClientGUIDToBeCharged = Appointment.Client.ClientGUID
        SetClientDetails()

        If LoadClientDetails() Then
            ReferencedClientGUID = Nothing
            InvMasterView.LinkAppointmentToQuote(Appointment, ClientGUIDToBeCharged, ReferencedClientGUID, Quote)
        End If

    End Sub

    Private Sub FirstNameLastNameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FirstNameLastNameToolStripMenuItem.Click
        SetClientSortOrder(False)
    End Sub

    Private Sub LastNameFirstNameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LastNameFirstNameToolStripMenuItem.Click
        SetClientSortOrder(True)
    End Sub

    ''' <summary>
    ''' Switches the lookup between two name columns: the chosen column becomes the only visible one
    ''' at index 0, becomes the display member and sorts ascending. The nested BeginUpdate/EndUpdate
    ''' calls batch the changes, and the data source and selected client are reassigned afterwards.
    ''' </summary>
    Private Sub SetClientSortOrder(boolClientNameLastFirst As Boolean)

        With baritmClient1
            .BeginUpdate()
            With ClientGridLookupEdit
                .BeginUpdate()
                .View.BeginUpdate()
                If boolClientNameLastFirst Then
                    ClientGridLookUpEditView.Columns(1).Visible = False
                    ClientGridLookUpEditView.Columns(2).Visible = True
                    ClientGridLookUpEditView.Columns(1).VisibleIndex = -1
                    ClientGridLookUpEditView.Columns(2).VisibleIndex = 0
                    .DisplayMember = ClientGridLookUpEditView.Columns(2).FieldName
                    ClientGridLookUpEditView.Columns(2).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                Else
                    ClientGridLookUpEditView.Columns(2).Visible = False
                    ClientGridLookUpEditView.Columns(1).Visible = True
                    ClientGridLookUpEditView.Columns(2).VisibleIndex = -1
                    ClientGridLookUpEditView.Columns(1).VisibleIndex = 0
                    .DisplayMember = ClientGridLookUpEditView.Columns(1).FieldName
                    ClientGridLookUpEditView.Columns(1).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                End If
                ' Reading VwClientList here never reloads during LoadClients, because LoadClients
                ' assigns the cache before calling this method.
                .DataSource = VwClientList
                .View.EndUpdate()
                .EndUpdate()
            End With
            .EndUpdate()
        End With
        ' Restores the selected client, since rebinding the data source can clear the editor's
        ' value.
        baritmClient1.EditValue = ClientGUIDToBeCharged
    End Sub

    Private Sub barbtnitmSearch_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmSearch.ItemClick
        ' The search dialog is disposed by the Using block; only an OK result loads anything, and
        ' the wait cursor is restored even if loading throws.
        Using _searchform = New InvoiceSearch
            _searchform.StartPosition = FormStartPosition.CenterScreen
            If _searchform.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim cr As Cursor = Cursor.Current
                Try
                    Cursor.Current = Cursors.WaitCursor
                    LoadGLRecord(_searchform.ClientGUID, _searchform.GLGUID, _searchform.TransactionType)
                Finally
                    Cursor.Current = cr
                End Try
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Runs when the user picks another client: with an edit open the selection is reverted under a
    ''' detached handler, otherwise the client is loaded and the buttons are refreshed only when
    ''' loading succeeds.
    ''' </summary>
    Private Sub baritmClient1_EditValueChanged(sender As Object, e As EventArgs)

        ' Before the form's Load creates the view, changes to the lookup are ignored.
        If Not IsNothing(InvMasterView) Then
            If InvMasterView.UnsavedRecordInForm Then
                RemoveHandler baritmClient1.EditValueChanged, AddressOf baritmClient1_EditValueChanged
                baritmClient1.EditValue = ClientGUIDToBeCharged
                AddHandler baritmClient1.EditValueChanged, AddressOf baritmClient1_EditValueChanged

                XtraMessageBox.Show("There is an open Invoice or Payment in the Invoice editor.  Please Save or Cancel your edit before closing the Client Details.", "Open Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                If LoadClientDetails() Then
                    SetButtonState()
                End If
            End If
        End If
    End Sub

    Private Sub barbtnitmClientDetails_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmClientDetails.ItemClick
        ' IsNothing is always False for a Guid, so only the Guid.Empty test decides whether the
        ' main form opens the client view.
        If Not IsNothing(ClientGUIDToBeCharged) AndAlso ClientGUIDToBeCharged <> Guid.Empty Then
            CType(My.Application.OpenForms("MainForm"), MainForm).GetClientView(ClientGUIDToBeCharged, False)
        End If
    End Sub

    ''' <summary>
    ''' Refresh reloads the client list and reapplies the saved sort order, keeping the current
    ''' selection.
    ''' </summary>
    Private Sub barbtnitmRefresh_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmRefresh.ItemClick
        LoadClients()
    End Sub


    Private Sub barbtnitmNewInvoice_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmNewInvoice.ItemClick
        InvMasterView.CreateNewInvoice()
    End Sub

    Private Sub barbtnitmNewPayment_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmNewPayment.ItemClick
        InvMasterView.CreateNewPayment()
    End Sub

    Private Sub barbtnitmStatement_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmStatement.ItemClick
        Dim statementSelector As StatementSelector = New StatementSelector

        If statementSelector.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Statements are built for the selected client, using the configured template only
            ' when its path is non-empty and the file exists.
            Dim statementHelper As StatementHelper = New StatementHelper(ClientGUIDToBeCharged)

            If Len(My.MyApplication.MPS.StatementTemplate) > 0 AndAlso File.Exists(My.MyApplication.MPS.StatementTemplate) Then
                statementHelper.LoadStatementTemplate(My.MyApplication.MPS.StatementTemplate)
            End If

            Select Case statementSelector.StatementType
                Case 0  'Balance Statement
                    statementHelper.FillStatement()

                Case 1  'Period Statement
                    statementHelper.FillStatement(statementSelector.StartDate, statementSelector.EndDate)

                Case 2  'Monthly Statement
                    ' MonthYear is "month/two-digit year"; e.g. "2/25" gives month 2 and year
                    ' 2025, so the range runs from day 1 to day 28. A value without a slash or
                    ' with non-numeric parts throws here.
                    Dim _MonthYear As String() = statementSelector.MonthYear.Split("/"c)
                    Dim month As Integer = CInt(_MonthYear(0))
                    Dim year As Integer = CInt(_MonthYear(1)) + 2000
                    Dim st As Date = New Date(year, month, 1)
                    Dim ed As Date = New Date(year, month, Date.DaysInMonth(year, month))
                    statementHelper.FillStatement(st, ed)
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Stores the show-deleted/voided preference in the application settings and refills the
    ''' selected client's view; while an edit is open, nothing is stored or refilled.
    ''' </summary>
    Private Sub chkShowDeletedVoided_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkShowDeletedVoided.CheckedChanged

        If Not IsNothing(InvMasterView) Then
            If InvMasterView.UnsavedRecordInForm Then
                XtraMessageBox.Show("There is an open Invoice or Payment in the Invoice editor.  Please Save or Cancel your edit before continuing", "Open Record", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        My.MyApplication.MPS.ShowDeletedVoidedTransactions = chkShowDeletedVoided.Checked

        If _clientGUIDToBeCharged <> Nothing AndAlso _clientGUIDToBeCharged <> Guid.Empty Then
            LoadClientDetails()
        End If

    End Sub

    Public Sub PrepareForResubmission(invoiceGUID As Guid, claimType As String, originalClaimID As String, medicareClaimHistoryGUID As Guid)
        Try
            If claimType = "Medicare" Then
            Else
                ' For claim types other than "Medicare", the invoice editor prepares the
                ' resubmission and the view then reloads that invoice; any exception is shown and
                ' passed to ReportException.
                InvMasterView.ctlInvoice.PrepareForResubmission(invoiceGUID, claimType, originalClaimID, medicareClaimHistoryGUID)
                InvMasterView.LoadTransaction(invoiceGUID)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error preparing for resubmission", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Application.ReportException(ex, False)
        End Try
    End Sub

    Private Sub barbtnitmQuote_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnitmQuote.ItemClick
        ' Quotes are created only when the selected entry is an ordinary client, so the button
        ' does nothing for third parties.
        If _clientEntryTypeID = ClientType.Client Then
            InvMasterView.CreateNewQuote()
        End If

    End Sub

    ''' <summary>
    ''' Delegates booking linkage to the embedded view without the unsaved-record check the other
    ''' entry points use.
    ''' </summary>
    Public Sub LinkToBooking()
        InvMasterView.LinkToBooking()
    End Sub
End Class
End Namespace

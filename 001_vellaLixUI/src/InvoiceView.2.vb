' Creates invoices and quotes for this view, links appointments to existing quotes, emails an
' invoice as a PDF, and finds a client's existing draft invoice. Each creation path follows the
' same order: detach handlers, set InvoiceIsNew, reset _invoiceID and the charged and referenced
' client GUIDs, build a fresh InvoicePresenter, and ask it to create the record. Only when the
' returned ID is valid does it save, append a history entry and enable the controls. It then
' copies the price-edit permission from the parent, disables Save and reattaches handlers.
' LocationID, _transactionTypeID and presenter are shared state that later calls on the presenter
' read through this view.
Imports vellaLix.MPPresenter.ApplicationEnums
Imports vellaLix.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports vellaLix.MPPresenter
Imports DevExpress.XtraReports
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.Pdf

Namespace vellaLix.UI
Partial Public Class InvoiceView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IInvoice

    ''' <summary>
    ''' Set to True by each creation path in this part of the class; nothing here sets it back to
    ''' False.
    ''' </summary>
    Friend InvoiceIsNew As Boolean = False

    Public Sub New(ByVal ParentView As InvoiceMasterView)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' The parent view is kept for its client GUIDs, transaction list, entry type and
        ' price-edit setting, which the methods below read.
        _parentView = ParentView
        ' Until a creation or load method runs, Invoice refers to the parent's DummyGL object.
        Me.Invoice = _parentView.DummyGL
        Call GetUserList()
    End Sub

    Private Sub GetUserList()
        ' Takes the application's current active-user list; AddNewInvoice calls this again so a
        ' new invoice sees the list as it is at that moment.
        Me.UserList = My.MyApplication.ActiveUserList
    End Sub

    ''' <summary>
    ''' Declared WithEvents so Handles clauses in the class can bind to these menu events.
    ''' </summary>
    Private WithEvents mnuPrint As DevExpress.Utils.Menu.DXPopupMenu
    Private WithEvents mnuitmPrint As DevExpress.Utils.Menu.DXMenuItem
    Private WithEvents mnuitmPrintPreview As DevExpress.Utils.Menu.DXMenuItem
    Private WithEvents mnuitmReprintMedicareVoucher As DevExpress.Utils.Menu.DXMenuItem
#Region " Invoice Instance Data "

    Private templateFile As String = "Default"

#End Region

#Region " View Process Code "
    Public Function AddNewInvoice(ByVal lClientGUIDToBeCharged As System.Guid, ByVal lReferencedClientGUID As System.Guid, Optional ByVal IsQuote As Boolean = False) As Integer
        ' Handlers stay detached while the invoice is set up and are reattached at the end, so the
        ' field and control changes below do not fire the view's event handlers.
        Me.RemoveHandlers()
        Me.InvoiceIsNew = True
        _invoice = Nothing
        _invoiceID = 0
        _clientGUIDToBeCharged = lClientGUIDToBeCharged
        _referencedClientGUID = lReferencedClientGUID
        If IsQuote Then
            _transactionTypeID = 5 'Quote
        Else
            _transactionTypeID = 2 'Invoice
        End If
        Me.presenter = New InvoicePresenter(Me)
        Call GetUserList()
        ' With per-location numbering the user picks a location, because the number sequence
        ' depends on it; otherwise the user's current location is used without a prompt.
        If MPPresenter.InvoicePresenter.InvoiceNumberingPerLocation Then
            LocationID = GetLocation()
        Else
            LocationID = My.MyApplication.MPS.UserCurrentLocation
        End If

        ' CreateNewInvoice returns -1 on failure; then nothing is saved, the controls are not
        ' enabled, and -1 is passed back to the caller.
        _invoiceID = presenter.CreateNewInvoice(LocationID)
        If _invoiceID <> -1 Then
            SaveInvoice()

            ' The history line records the user and the new total as currency, e.g. a GLAmount of
            ' 125.5 formats as "$125.50" under an en-US culture.
            Me.txtHistory.Text = TransactionHistoryFormatter.TransactionAdded(Me.txtHistory.Text, My.MyApplication.CurrentUser.UserFirstLastName, String.Format("{0:c}", Me.Invoice.GLAmount))
            Me.EnableControls = True
        End If
        Me.colInvoiceItemSellPrice.OptionsColumn.AllowEdit = _parentView.AllowInvoiceItemPriceEdit
        ' Save starts disabled because SaveInvoice has already stored the new record.
        Me.btnSave.Enabled = False
        Me.AddHandlers()

        Return _invoiceID
    End Function

    Private Sub SendEmailWithInvoice()
        ' An email is tied to the charged client's record, so sending stops before any dialog when
        ' no client is set.
        If IsNothing(ClientGUIDToBeCharged) OrElse ClientGUIDToBeCharged = Guid.Empty Then
            XtraMessageBox.Show("An email can be to a Client OR any other Recipient, however," & vbNewLine &
                                "a Client must be selected (email details will be saved against the selected Client Record)",
                                "No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim ClientEmailAddress As String
        Dim RefClientEmailAddress As String

        ClientEmailAddress = presenter.ClientEmailAddress(ClientGUIDToBeCharged)
        RefClientEmailAddress = presenter.ClientEmailAddress(_referencedClientGUID)

        ' The dialog is told whether this is a third-party invoice and whether that invoice covers
        ' several clients, and receives both the charged and the referenced client's addresses.
        Dim frmEmail As New EmailDetails("Client Invoice", ClientGUIDToBeCharged, ClientEmailAddress, True, True, True, _parentView.ClientEntryTypeID = ClientType.ThirdParty, presenter.ThirdPartyInvoiceHasMultipleClients(), _referencedClientGUID, RefClientEmailAddress)
        frmEmail.StartPosition = FormStartPosition.CenterParent

        If frmEmail.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim cancel As Boolean

            Try
                MainForm.ShowNewWaitDialog("E-mailing invoice...")
                ' If cancel is True after ProcessInvoice, the send stops; the Finally block still
                ' hides the wait dialog.
                ProcessInvoice(cancel)
                If cancel Then Exit Sub

                ' The PDF goes to the temp folder, named from the subject with spaces turned into
                ' underscores and then passed through StripIllegalChars, e.g. "Invoice 42 March"
                ' gives "Invoice_42_March.pdf".
                Dim mytemp As String = System.IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, String.Format("{0}.pdf", StripIllegalChars(frmEmail.txtSubject.Text.Replace(" ", "_"))))
                ' A failed export leaves the method without a message; the Finally block hides the
                ' wait dialog.
                If Not invoicePrint.ExportInvoice(mytemp) Then Exit Sub

                ' At least one target is needed: the client, the referenced client, or one or more
                ' extra recipients.
                If frmEmail.chkSendToClient.Checked OrElse frmEmail.chkSendToReferenced.Checked OrElse frmEmail.Recipients.Length > 0 Then
                    If Not presenter.EmailInvoice(My.MyApplication.MPS, frmEmail.txtSubject.Text, frmEmail.MessageBody, ClientGUIDToBeCharged, _referencedClientGUID, frmEmail.AttachmentList, frmEmail.chkSendToClient.Checked, ClientEmailAddress, frmEmail.chkSendToReferenced.Checked, RefClientEmailAddress, frmEmail.Recipients, mytemp) Then
                        MainForm.HideNewWaitDialog()
                        XtraMessageBox.Show("An error has occured while sending message.", "Email not sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    MainForm.HideNewWaitDialog()
                    XtraMessageBox.Show("No Recipients entered - Message Cancelled.", "Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                MainForm.HideNewWaitDialog()
                XtraMessageBox.Show("Email successfully Sent", "Clinic Suite", MessageBoxButtons.OK)
            Catch ex As Exception
                MainForm.HideNewWaitDialog()
                ' DoEvents lets the form repaint after the wait dialog closes, before the modal
                ' error box appears.
                Application.DoEvents()
                XtraMessageBox.Show("ERROR:  " & ex.Message, "E-mail Not Sent", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                ' Hiding here covers every exit from the Try, including the early Exit Sub calls,
                ' which is why the branches above may hide it twice.
                MainForm.HideNewWaitDialog()
            End Try
        End If

    End Sub

    Private Function GetLocation() As Integer
        Dim locSelect As New InvoiceLocationSelector(Me.LocationList)
        locSelect.StartPosition = FormStartPosition.CenterScreen
        locSelect.ShowDialog()
        ' A LocationID of -1 means no location was chosen, so the user's current location is used
        ' instead.
        If locSelect.LocationID = -1 Then
            Return My.MyApplication.MPS.UserCurrentLocation
        Else
            Return locSelect.LocationID
        End If


    End Function

    Property TransactionTypeID As Integer Implements IInvoice.TransactionTypeID
        Get
            Return _transactionTypeID
        End Get
        Set(ByVal Value As Integer)
            _transactionTypeID = Value
        End Set
    End Property

    Public Function AddNewInvoice(ByVal Appointment As Appointments) As Integer _
        Implements MPPresenter.IInvoice.AddNewInvoice

        ' The appointment's LabelID is used as the invoice location.
        Me.LocationID = Appointment.LabelID

        Dim DraftInvoiceGuid As Guid = Me.GetDraftInvoiceGuid(Me.ClientEntryTypeID, Me._parentView.ClientGUID, Me._parentView.ReferencedClientGUID, False)

        ' Only a non-empty GUID means a draft was found; otherwise a new invoice is created below.
        If DraftInvoiceGuid <> Guid.Empty AndAlso Guid.Empty.Equals(DraftInvoiceGuid) = False Then
            'Clients currently with Draft Invoice
            Dim Msg As String = String.Empty

            Select Case Me.ClientEntryTypeID
                Case ClientType.Client
                    Msg = "This client has an existing 'Draft' Invoice.  Do you want to add this Appointment to that Invoice?"
                Case ClientType.ThirdParty
                    ' A missing option is treated as "false"; the comparison ignores case, so
                    ' "False" selects the per-client wording and any other value selects the
                    ' general one.
                    Dim lMultipleClientsPerInvoice As String = CalteBex.Config.getDBOptionValue("MultipleClientsPerInvoice", "")
                    If IsNothing(lMultipleClientsPerInvoice) Then
                        lMultipleClientsPerInvoice = "false"
                    End If
                    If lMultipleClientsPerInvoice.ToLower = "false" Then
                        Msg = "This Third Party has an existing 'Draft' Invoice for the selected Client.  Do you want to add this Appointment to that Invoice?"
                    Else
                        Msg = "This Third Party has an existing 'Draft' Invoice.  Do you want to add this Appointment to that Invoice?"
                    End If

            End Select

            ' The final text is the chosen message, a blank line, then the Yes and No instructions
            ' on separate lines.
            Msg = String.Format("{0}{1}{1}Click Yes to add the Appointment to the existing Invoice.{1}Click No to create a New Invoice.", Msg, vbNewLine)
            If XtraMessageBox.Show(Msg, "Draft Invoice found", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                'Add appt to Draft Invoice
                LoadInvoice(DraftInvoiceGuid)
                Me.ReferencedClientGUID = Me._parentView.ReferencedClientGUID
                Dim ThisInvoiceItem As InvoicesItems = Me.presenter.AddInvoiceItem(Appointment.AppointmentGUID, Appointment.AppointmentItemGUID.ItemGUID, -1)
                ' Totals are recalculated before _invoiceID is taken from the loaded ledger's GLID
                ' and the invoice is saved.
                Me.RecalculateBillToAmounts()
                Me._invoiceID = Me.Invoice.GLID
                SaveInvoice()
                ' The history entry uses the added line's description and its total as currency.
                Me.txtHistory.Text = TransactionHistoryFormatter.InvoiceItemAddedRemoved(Me.txtHistory.Text, My.MyApplication.CurrentUser.UserFirstLastName, ThisInvoiceItem.InvoiceItemDescription, "Added", String.Format("{0:c}", ThisInvoiceItem.ItemTotal))
                Return Me._invoiceID
            End If

        End If

        Me.btnSave.Enabled = False
        ' Reached when there is no draft or the user answers No; a new invoice is created for the
        ' parent's client and referenced client.
        Return Me.InitialiseNewAppointmentInvoice(Me._parentView.ClientGUID, Me._parentView.ReferencedClientGUID, -1, Appointment)
    End Function

    ''' <summary>
    ''' Unlike AddNewInvoice, no draft lookup is made; a new quote is always created.
    ''' </summary>
    Public Function AddNewQuote(ByVal Appointment As Appointments) As Integer _
        Implements MPPresenter.IInvoice.AddNewQuote

        Me.LocationID = Appointment.LabelID

        Me.btnSave.Enabled = False
        Return Me.InitialiseNewAppointmentQuote(Me._parentView.ClientGUID, Me._parentView.ReferencedClientGUID, -1, Appointment)
    End Function
    ''' <summary>
    ''' Same sequence as InitialiseNewAppointmentInvoice, but the presenter attaches the appointment
    ''' to the given quote instead of creating a record; a result above zero means success.
    ''' </summary>
    Public Function LinkAppointmentToQuote(Appointment As Appointments, Quote As GeneralLedger) As Integer Implements IInvoice.LinkAppointmentToQuote
        Me.LocationID = Appointment.LabelID

        Me.btnSave.Enabled = False
        RemoveHandlers()
        InvoiceIsNew = True

        MainForm.ShowNewWaitDialog("Linking Appointment to Quote...")

        ' Assigning Nothing to an Integer sets it to 0, so a failed link that returns 0 is not
        ' treated as success.
        _invoiceID = Nothing
        _clientGUIDToBeCharged = Me._parentView.ClientGUID
        _referencedClientGUID = Me._parentView.ReferencedClientGUID

        Me.presenter = New InvoicePresenter(Me)

        _invoiceID = presenter.LinkAppointmentToQuote(Appointment, Quote)
        If _invoiceID > 0 Then
            EnableControls = True

            ' Requires an open form named "MainForm"; the status bar shows progress during the
            ' save and is reset to "Ready..." at the end.
            CType(My.Application.OpenForms("MainForm"), vellaLix.UI.MainForm).statBarLeft.Caption = "Saving Quote..."


            SaveInvoice()
            Me.txtHistory.Text = TransactionHistoryFormatter.TransactionAdded(Me.txtHistory.Text, My.MyApplication.CurrentUser.UserFirstLastName, String.Format("{0:c}", Me.Invoice.GLAmount))
        End If
        Me.colInvoiceItemSellPrice.OptionsColumn.AllowEdit = Me._parentView.AllowInvoiceItemPriceEdit
        Me.btnSave.Enabled = False
        Me.AddHandlers()
        MainForm.HideNewWaitDialog()
        CType(My.Application.OpenForms("MainForm"), vellaLix.UI.MainForm).statBarLeft.Caption = "Ready..."



        Return Me._invoiceID
    End Function


    ''' <summary>
    ''' Creates an Invoice from an appointment
    ''' </summary>
    ''' <param name="lAppointmentGUID">Guid of Appointment used at Third Party level</param>
    ''' <param name="lReferencedClientGUID">Client Guid used at Third Party level</param>
    ''' <returns>Id of the Invoice</returns>
    Public Function AddNewPartialInvoice(ByVal lAppointmentGUID As Guid, _
   ByVal lThirdPartyGUIDToBeCharged As Guid, ByVal lReferencedClientGUID As Guid, _
   ByVal lAmountToBeCharged As Decimal) As Integer _
   Implements MPPresenter.IInvoice.AddNewPartialInvoice


        ' Loads the appointment through a new unit of work on the default XPO data layer; if no
        ' appointment has that key, GetObjectByKey returns Nothing and reading LabelID throws.
        Dim appt As Appointments = (New UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)).GetObjectByKey(Of Appointments)(lAppointmentGUID)

        Me.LocationID = appt.LabelID
        ' A partial invoice is always charged to a third party and uses transaction type 2, the
        ' invoice type used by AddNewInvoice.
        ClientEntryTypeID = ClientType.ThirdParty
        _transactionTypeID = 2

        Return Me.InitialiseNewAppointmentInvoice(lThirdPartyGUIDToBeCharged, _
        lReferencedClientGUID, lAmountToBeCharged, appt)


    End Function

    ''' <summary>
    ''' Creates an Invoice
    ''' </summary>
    ''' <param name="lGUIDToBeCharged">Client or Third Party to be charged</param>
    ''' <param name="lReferencedClientGUID">Reference Client if there is one</param>
    ''' <returns>Id of the Invoice</returns>
    Private Function InitialiseNewAppointmentInvoice(ByVal lGUIDToBeCharged As Guid, _
    ByVal lReferencedClientGUID As Guid, _
    ByVal lAmountToBeCharged As Decimal, ByVal _appt As Appointments) As Integer

        ' Used by both the appointment and partial-invoice paths; lAmountToBeCharged is passed
        ' through to the presenter unchanged.
        Me.RemoveHandlers()
        Me.InvoiceIsNew = True
        MainForm.ShowNewWaitDialog("Creating Invoice...")

        _invoiceID = Nothing
        _clientGUIDToBeCharged = lGUIDToBeCharged
        _referencedClientGUID = lReferencedClientGUID
        Me.presenter = New InvoicePresenter(Me)
        _invoiceID = presenter.CreateNewAppointmentInvoice(_appt, lAmountToBeCharged)
        ' Here success is any ID above zero, while AddNewInvoice only rejects -1.
        If _invoiceID > 0 Then
            EnableControls = True

            CType(My.Application.OpenForms("MainForm"), vellaLix.UI.MainForm).statBarLeft.Caption = "Saving Invoice..."

            SaveInvoice()
            Me.txtHistory.Text = TransactionHistoryFormatter.TransactionAdded(Me.txtHistory.Text, My.MyApplication.CurrentUser.UserFirstLastName, String.Format("{0:c}", Me.Invoice.GLAmount))
        End If
        Me.colInvoiceItemSellPrice.OptionsColumn.AllowEdit = Me._parentView.AllowInvoiceItemPriceEdit
        Me.btnSave.Enabled = False
        Me.AddHandlers()
        MainForm.HideNewWaitDialog()
        CType(My.Application.OpenForms("MainForm"), vellaLix.UI.MainForm).statBarLeft.Caption = "Ready..."
        Return _invoiceID

    End Function


    Private Function InitialiseNewAppointmentQuote(ByVal lGUIDToBeCharged As Guid, _
    ByVal lReferencedClientGUID As Guid, _
    ByVal lAmountToBeCharged As Decimal, ByVal _appt As Appointments) As Integer

        ' Mirrors InitialiseNewAppointmentInvoice except that the presenter creates a quote and
        ' the messages say "Quote".
        Me.RemoveHandlers()
        Me.InvoiceIsNew = True
        MainForm.ShowNewWaitDialog("Creating Quote...")
        _invoiceID = Nothing
        _clientGUIDToBeCharged = lGUIDToBeCharged
        _referencedClientGUID = lReferencedClientGUID

        Me.presenter = New InvoicePresenter(Me)
        _invoiceID = presenter.CreateNewAppointmentQuote(_appt, lAmountToBeCharged)

        If _invoiceID > 0 Then
            EnableControls = True
            CType(My.Application.OpenForms("MainForm"), vellaLix.UI.MainForm).statBarLeft.Caption = "Saving Quote..."
            SaveInvoice()
            Me.txtHistory.Text = TransactionHistoryFormatter.TransactionAdded(Me.txtHistory.Text, My.MyApplication.CurrentUser.UserFirstLastName, String.Format("{0:c}", Me.Invoice.GLAmount))
        End If
        Me.colInvoiceItemSellPrice.OptionsColumn.AllowEdit = Me._parentView.AllowInvoiceItemPriceEdit
        Me.btnSave.Enabled = False
        Me.AddHandlers()
        MainForm.HideNewWaitDialog()
        CType(My.Application.OpenForms("MainForm"), vellaLix.UI.MainForm).statBarLeft.Caption = "Ready..."
        Return _invoiceID
    End Function


    ''' <summary>
    ''' Gets the current draft invoice guid
    ''' </summary>
    Private Function GetDraftInvoiceGuid(ByVal lClientEntryTypeID As MPPresenter.ApplicationEnums.ClientType, _
        ByVal lClientGuidToBeCharged As Guid, _
        ByVal lReferencedClientGUID As Guid, _
        ByVal SplitInvoiceProcess As Boolean) As Guid

        ' Client entries scan the parent's transactions; third-party entries use the charged and
        ' referenced GUIDs and the split flag. Any other entry type leaves the Select without a
        ' Return, so the function returns Nothing, which for a Guid is Guid.Empty.
        Select Case lClientEntryTypeID
            Case vellaLix.MPPresenter.ApplicationEnums.ClientType.Client
                Return Me.DraftClientInvoiceGuid
            Case vellaLix.MPPresenter.ApplicationEnums.ClientType.ThirdParty
                Return Me.DraftThirdPartyInvoiceGUID(lClientGuidToBeCharged, lReferencedClientGUID, SplitInvoiceProcess)

        End Select

    End Function

    Private Function DraftClientInvoiceGuid() As Guid

        ' Reads the transaction list held by the parent view; the list is not reloaded here.
        Dim tl As ICollection(Of Transactions) = Me._parentView.TransactionList

        ' A missing list is treated as having no draft.
        If IsNothing(tl) Then
            Return Guid.Empty
        End If
        For Each t As Transactions In tl
            If IsDBNull(t.InvoiceStatus) = False Then
                ' Returns the first transaction with status 1 and type 2; e.g. a list holding a
                ' status-2 invoice and then a status-1 invoice yields the second one's GLGUID.
                If t.InvoiceStatus.Equals(1) AndAlso t.GLTransactionTypeID = 2 Then
                    Return t.GLGUID
                End If
            End If
        Next
        ' Reached when no transaction matches, including an empty list.
        Return Guid.Empty
    End Function
#End Region

End Class
End Namespace

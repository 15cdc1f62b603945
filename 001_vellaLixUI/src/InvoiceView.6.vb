Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data
Imports vellaLix.MPPresenter

Namespace vellaLix.UI

Partial Public Class InvoiceView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IInvoice

#Region " Buttons "

    Private Sub btnAddNewItem_Click(sender As Object, e As EventArgs) Handles btnAddNewItem.Click
        AddInvoiceItem()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveInvoice()
        ReloadTransactions()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        PrintProcess()
    End Sub

    ''' <summary>
    ''' The user sets Draft, Awaiting Payment or Void; Paid follows from the balance and Deleted is
    ''' done by deleting the invoice, so those two are not offered here.
    ''' </summary>
    Private Sub btnChangeStatus_Click(sender As Object, e As EventArgs) Handles btnChangeStatus.Click
        If Invoice Is Nothing Then Exit Sub
        Dim statusForm As New InvoiceStatusView
        statusForm.SetInitialValues(Invoice.InvoiceStatus, True, True, False, True, False,
                                    "Paid is set by the System based on the Invoice Balance" & vbCrLf & "Delete must be completed from the Invoice itself.")
        If statusForm.ShowDialog() = DialogResult.OK AndAlso statusForm.NewStatusValue <> statusForm.InitialValue Then
            Invoice.InvoiceStatus = statusForm.NewStatusValue
            ddStatus.EditValue = Invoice.InvoiceStatus
            SaveInvoice()
            ReloadTransactions()
        End If
    End Sub

#End Region

#Region " Members the view's pieces use "

    ''' <summary>
    ''' Port of the C# copy's AddInvoiceItem: the item dialog picks an item (and, for a third
    ''' party, the client it is for), and the presenter adds it at the item's own price.
    ''' </summary>
    Friend Sub AddInvoiceItem()
        InvoiceItem = Nothing
        Dim _itemList As XPCollection(Of Items) = ItemList
        Dim _clientGUID As Guid = ClientGUIDToBeCharged
        Dim itms As New InvoiceItemAddition(_itemList, _clientGUID, ReferencedClientGUID, ClientEntryTypeID)
        ClientGUIDToBeCharged = _clientGUID
        ItemList = _itemList
        ' An empty item GUID means nothing was chosen, so nothing is added.
        If itms.ItemGUID <> Guid.Empty Then
            If ClientEntryTypeID = ApplicationEnums.ClientType.ThirdParty Then
                ReferencedClientGUID = itms.ReferencedClientGUID
            Else
                ReferencedClientGUID = Guid.Empty
            End If
            Dim _temp As InvoicesItems = presenter.AddInvoiceItem(itms.AppointmentGUID, itms.ItemGUID, -1)
            txtHistory.Text = TransactionHistoryFormatter.InvoiceItemAddedRemoved(txtHistory.Text, My.MyApplication.CurrentUser.UserFirstLastName, _temp.InvoiceItemDescription, "Added", String.Format("{0:c}", _temp.ItemTotal))
            gvInvoiceItems.RefreshData()
            EnableControls = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the invoice's editing on or off: its items, notes, dates and the buttons that act on
    ''' it.
    ''' </summary>
    Friend WriteOnly Property EnableControls As Boolean
        Set(value As Boolean)
            gvInvoiceItems.OptionsBehavior.Editable = value
            For Each c As Control In New Control() {btnAddNewItem, btnChangeStatus, btnPrint, btnEmail, btnNewPayment, btnItmUp, btnItmDown, btnEditTemplateSelection,
                                                    InvoiceNotesMemoEdit, InvoicePrivateNotesMemoEdit, InvoiceDateDateEdit, ClientPractitionerIDLookUpEdit}
                c.Enabled = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' The location the invoice is numbered and billed at.
    ''' </summary>
    Friend Property LocationID As Integer
        Get
            Return _locationID
        End Get
        Set(value As Integer)
            _locationID = value
        End Set
    End Property

    ''' <summary>
    ''' The practice's active locations (not the system ones); the location editor lists them.
    ''' </summary>
    Friend Property LocationList As XPCollection(Of Data.Locations)
        Get
            If _locationList Is Nothing Then
                LocationList = New XPCollection(Of Data.Locations)(presenter.uOW, CriteriaOperator.And(New BinaryOperator("LocationInactive", 0), New BinaryOperator("System", 0)), New SortProperty("Location", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            Return _locationList
        End Get
        Set(value As XPCollection(Of Data.Locations))
            _locationList = value
            With InvoiceLocationIDLookUpEdit.Properties
                .DataSource = value
                .ValueMember = "LocationID"
                .DisplayMember = "Location"
            End With
        End Set
    End Property

    ''' <summary>
    ''' Saves the invoice and its items through the presenter; nothing is left to save after.
    ''' </summary>
    Friend Sub SaveInvoice()
        InvoicesBindingSource.EndEdit()
        presenter.SaveInvoice()
        gvInvoiceItems.RefreshData()
        btnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' The account's transaction list is read again, with this invoice selected in it.
    ''' </summary>
    Friend Sub ReloadTransactions()
        Dim glGUID As Guid = If(Invoice Is Nothing, Guid.Empty, Invoice.GLGUID)
        _parentView.ReloadTransactionList()
        If glGUID <> Guid.Empty Then _parentView.GetTransactionByInvPayGUID(glGUID)
    End Sub

    ''' <summary>
    ''' After payments: the status the presenter works out from the balance is shown.
    ''' </summary>
    Private Sub UpdateInvoiceStatus()
        presenter.SaveInvoice()
        ddStatus.EditValue = Invoice.InvoiceStatus
    End Sub

#End Region

#Region " Printing "

    ''' <summary>
    ''' The template file the invoice prints with: the one chosen on the view, or the practice's
    ''' default for quotes, third party invoices or invoices.
    ''' </summary>
    Private Function InvoiceTemplatePath(ByRef templateName As String) As String
        If TransactionTypeID = TransactionType.Quote Then
            templateName = "Quote"
        Else
            templateName = "Invoice"
        End If
        If templateFile <> "Default" Then Return templateFile
        If TransactionTypeID = TransactionType.Quote Then Return My.MyApplication.MPS.QuoteTemplate
        If ClientEntryTypeID = ApplicationEnums.ClientType.ThirdParty OrElse ClientEntryTypeID = ApplicationEnums.ClientType.ThirdPartyAgency Then
            Return My.MyApplication.MPS.ThirdPartyInvoiceFile
        End If
        Return My.MyApplication.MPS.InvoiceFile
    End Function

    ''' <summary>
    ''' Saves the invoice and fills its template for printing, preview or e-mail; cancel is set when
    ''' there is no template or the invoice could not be filled.
    ''' </summary>
    Private Sub ProcessInvoice(ByRef cancel As Boolean)
        cancel = False
        SaveInvoice()
        Dim templateName As String = ""
        Dim template As String = InvoiceTemplatePath(templateName)
        If String.IsNullOrEmpty(template) Then
            ShowMsgBoxNoDefaultTemplate(templateName)
            cancel = True
            Exit Sub
        End If
        If Not File.Exists(template) Then
            XtraMessageBox.Show(String.Format("The {0} template '{1}' was not found.", templateName, template), "Template not found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cancel = True
            Exit Sub
        End If
        invoicePrint = New InvoicePaymentHelper(Invoice, Me)
        invoicePrint.LoadInvoiceTemplate(template)
        If invoicePrint.FillInvoice() = -1 Then cancel = True
    End Sub

    Private Sub PrintProcess()
        Dim cancel As Boolean
        ProcessInvoice(cancel)
        If Not cancel Then invoicePrint.PrintInvoice()
    End Sub

    Private Sub PrintPreviewProcess()
        Dim cancel As Boolean
        ProcessInvoice(cancel)
        If Not cancel Then invoicePrint.ShowInvoicePreview()
    End Sub

#End Region

End Class
End Namespace

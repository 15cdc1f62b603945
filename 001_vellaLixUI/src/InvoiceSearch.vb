' A search dialog for picking a general-ledger transaction. Its presenter is created on Load with
' this form as its view, and it fills the grid and transaction-type list through the write-only
' properties. Typing a number into txtGLID asks the presenter for matching transactions. The goto
' button copies the focused row's GUIDs and transaction type into the read-only properties and
' closes with OK, and the caller reads them afterwards; btnClose returns Cancel instead.
Imports DevExpress.XtraGrid

Namespace vellaLix.UI

Public Class InvoiceSearch
    Implements MPPresenter.IInvoiceSearch

#Region " Properties "

    ''' <summary>
    ''' ClientGUID of the selected client
    ''' </summary>
    Private _clientGUID As Guid
    Public ReadOnly Property ClientGUID() As Guid Implements MPPresenter.IInvoiceSearch.ClientGUID
        Get
            Return _clientGUID
        End Get
    End Property

    ''' <summary>
    ''' GLGUID of the selected transaction
    ''' </summary>
    Private _gLGUID As Guid
    Public ReadOnly Property GLGUID() As Guid Implements MPPresenter.IInvoiceSearch.GLGUID
        Get
            Return _gLGUID
        End Get
    End Property

    ''' <summary>
    ''' Returns the same value as TransactionTypeID, so both interface members always agree.
    ''' </summary>
    Public ReadOnly Property TransactionType() As Data.TransactionType Implements MPPresenter.IInvoiceSearch.TransactionType
        Get
            Return TransactionTypeID
        End Get
    End Property

    Private _transactionTypeID As Data.TransactionType
    Public ReadOnly Property TransactionTypeID() As Data.TransactionType Implements MPPresenter.IInvoiceSearch.TransactionTypeID
        Get
            Return _transactionTypeID
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Empty or non-numeric text is ignored, so GetTransactions only gets a value IsNumeric
    ''' accepts; "12.7" passes and CInt rounds it to 13.
    ''' </summary>
    Private Sub ddClients_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGLID.EditValueChanged
        If txtGLID.EditValue Is Nothing Then Exit Sub
        If txtGLID.Text = String.Empty Then Exit Sub
        If Not IsNumeric(txtGLID.EditValue) Then Exit Sub
        presenter.GetTransactions(CInt(txtGLID.EditValue))
    End Sub

    Private presenter As MPPresenter.InvoiceSearchPresenter
    Private Sub ClientSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The presenter exists only from here on, so the edit handler above depends on Load having
        ' run.
        Me.presenter = New MPPresenter.InvoiceSearchPresenter(Me)
        Me.txtGLID.Select()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Public WriteOnly Property GeneralLedgerList() As System.Data.DataTable Implements MPPresenter.IInvoiceSearch.GeneralLedgerList
        Set(ByVal value As System.Data.DataTable)
            Me.grdTransactions.DataSource = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        Me.Icon = My.Resources.bpa
    End Sub

    Private Sub ddGoto_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ddGoto.ButtonClick
        GoToGLRecord()
    End Sub

    ''' <summary>
    ''' All three values come from the focused grid row; the type column is read as an Integer and
    ''' then cast to the TransactionType enum.
    ''' </summary>
    Public Sub GoToGLRecord()
        ' populate Properties and close if button cells clicked
        Me._gLGUID = CType(gvTransactions.GetFocusedRowCellValue(colGLGUID), Guid)
        Me._clientGUID = CType(gvTransactions.GetFocusedRowCellValue(colClientGUID), Guid)
        _transactionTypeID = CType(CInt(gvTransactions.GetFocusedRowCellValue(colGLTransactionTypeID)), Data.TransactionType)

        ' OK tells the caller that the properties were just filled from a selected row.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Public WriteOnly Property TransactionTypeList() As System.Data.DataTable Implements MPPresenter.IInvoiceSearch.TransactionTypeList
        Set(value As System.Data.DataTable)
            With Me.ddTransactionType
                .DataSource = value
                ' Column 0 is taken as the value key and column 1 as the display text.
                .DisplayMember = value.Columns.Item(1).ColumnName
                .ValueMember = value.Columns.Item(0).ColumnName
            End With
        End Set
    End Property

End Class
End Namespace

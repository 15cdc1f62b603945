' Shows a client's outstanding invoices from a PaymentView's dataset in a grid, where the user
' ticks invoices and allocates amounts against the account credit. The grid's event handlers work
' together through BalanceAvailable, which subtracts the allocations of the ticked rows from the
' credit. Ticking a row fills in its allocation, and editing an allocation checks it against that
' invoice's outstanding amount. Recalculating the footer checks the overall balance, and both
' checks turn the OK button off or on. The grid layout is restored from the registry when the form
' opens and saved to the same key when it closes.
Imports System.Data
Imports System.Windows.Forms

Imports DevExpress.XtraGrid.Views.Grid
Namespace vellaLix.UI
Public Class PaymentInvoiceSelector

    ''' <summary>
    ''' Base registry path for saved grid layouts; the constructor and FormClosing both append
    ''' "OutstandingInvoicesGridView", so the two must stay matched.
    ''' </summary>
    Private ReadOnly InvoicingLayouts As String = "Software\symeLin\vellaLix\layouts\Invoicing\"

    Private _view As PaymentView
    Dim _clientOutstandingInvoices As DataSet

#Disable Warning BC42105 ' Function doesn't return a value on all code paths

    ''' <summary>
    ''' Parameterless constructor kept private, so callers must use the constructor that takes a
    ''' PaymentView.
    ''' </summary>
    Private Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        'set the icon
        Me.Icon = My.Resources.bpa
    End Sub

    Public Sub New(ByRef view As PaymentView)

        InitializeComponent()
        _view = view

        ' The grid binds to the first table of this dataset, so the dataset needs at least one
        ' table.
        _clientOutstandingInvoices = _view.ClientOutstandingInvoices

        grdOutstandingInvoices.DataSource = _clientOutstandingInvoices
        grdOutstandingInvoices.DataMember = _clientOutstandingInvoices.Tables(0).TableName

        gvOutstandingInvoices.RestoreLayoutFromRegistry(InvoicingLayouts & "OutstandingInvoicesGridView")
        gvOutstandingInvoices.OptionsFind.ClearFindOnClose = True
        gvOutstandingInvoices.HideFindPanel()
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub gvOutstandingInvoices_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvOutstandingInvoices.CellValueChanged

        Dim view As GridView = TryCast(sender, GridView)
        'Selected checkbox
        If e.Column Is colSelected Then
            ' On tick, allocates the smaller of the remaining balance and the invoice's
            ' outstanding amount. For example, with credit 500 and 300 already allocated, the
            ' balance is 200, so an invoice with 350 outstanding gets 200. Nothing is allocated
            ' when the balance is zero or negative.
            If CBool(gvOutstandingInvoices.GetFocusedRowCellValue(colSelected)) Then
                If BalanceAvailable() > 0 Then
                    If BalanceAvailable() <= CDec(gvOutstandingInvoices.GetFocusedRowCellValue(colOutstandingAmount)) Then
                        gvOutstandingInvoices.SetFocusedRowCellValue(colAllocated, BalanceAvailable())
                    Else
                        gvOutstandingInvoices.SetFocusedRowCellValue(colAllocated, CDec(gvOutstandingInvoices.GetFocusedRowCellValue(colOutstandingAmount)))
                    End If
                End If
            Else
                ' Unticking clears the allocation, which returns that amount to BalanceAvailable.
                gvOutstandingInvoices.SetFocusedRowCellValue(colAllocated, 0.0)
            End If

            'Allocated amount
        ElseIf e.Column Is colAllocated Then
            Dim d As Decimal
            If Decimal.TryParse(e.Value.ToString, d) Then
                ' Allocating more than the invoice's outstanding amount blocks OK and marks the
                ' column with an error until a valid value is entered.
                If d > CDec(view.GetRowCellValue(e.RowHandle, colOutstandingAmount)) Then
                    btnOK.Enabled = False
                    view.SetColumnError(colAllocated, String.Format("Allocated amount is more than the Balance ({0:c})", CDec(view.GetRowCellValue(e.RowHandle, colOutstandingAmount))))
                Else
                    btnOK.Enabled = True
                    view.SetColumnError(colAllocated, String.Empty)
                End If

            End If
        End If
        ' Recalculating the totals redraws the footer, which runs the overall balance check in
        ' CustomDrawFooterCell.
        gvOutstandingInvoices.UpdateTotalSummary()

    End Sub

    'handle a totals in the footer that are negative
    Private Sub gvOutstandingInvoices_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles gvOutstandingInvoices.CustomDrawFooterCell
        Dim view As GridView = TryCast(sender, GridView)
        'Allocated amount
        If e.Column Is colAllocated Then
            Dim d As Decimal
            If Decimal.TryParse(e.Info.Value.ToString, d) Then
                ' The check fails when the total allocated on ticked rows exceeds AccountCredit.
                If BalanceAvailable() < 0.0 Then
                    e.Appearance.ForeColor = Drawing.Color.Red
                    btnOK.Enabled = False
                    view.SetColumnError(colAllocated, String.Format("Allocated amount is more than the balance available ({0:c})", _view.AccountCredit))

                Else
                    e.Appearance.ForeColor = Drawing.Color.Green
                    ' When the balance is fine, the existing column error is applied again, and OK
                    ' is enabled only if that error is empty, so a per-row over-allocation keeps
                    ' OK disabled.
                    Dim currErr As String = view.GetColumnError(colAllocated)
                    If currErr IsNot Nothing Then
                        view.SetColumnError(colAllocated, currErr)
                        If currErr.Equals(String.Empty) Then
                            btnOK.Enabled = True
                        End If
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub gvOutstandingInvoices_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gvOutstandingInvoices.RowCellStyle
        If e.Column Is colAllocated Then
            ' Highlights any allocation above its invoice's outstanding amount, matching the check
            ' in CellValueChanged.
            If CDec(e.CellValue) > CDec(gvOutstandingInvoices.GetRowCellValue(e.RowHandle, colOutstandingAmount)) Then
                e.Appearance.BackColor = Drawing.Color.Red
            Else
                e.Appearance.BackColor = Nothing
            End If
        End If
    End Sub
    Private Sub gvOutstandingInvoices_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gvOutstandingInvoices.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)
        'make sure that the checkbox is checked before allocating a value
        If view.FocusedColumn Is colAllocated Then
            ' Editing the allocation is blocked until the row is ticked, so only ticked rows,
            ' which are the only ones BalanceAvailable counts, can hold amounts.
            If Not CBool(view.GetFocusedRowCellValue(colSelected)) Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Function BalanceAvailable() As Decimal
        'before re-calculating the amounts, always set them all to zero
        Dim allocated As Decimal = 0.0
        ' Adds up the "Allocated" column only for rows whose "Selected" column is true.
        For Each row As DataRow In _view.ClientOutstandingInvoices.Tables(0).Rows
            If row("Selected") Then
                allocated += row("Allocated")
            End If
        Next


        Return _view.AccountCredit - allocated

    End Function

    Private Sub PaymentInvoiceSelector_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        gvOutstandingInvoices.OptionsFind.ClearFindOnClose = True
        ' The find panel is closed and cleared before the layout is written to the registry.
        gvOutstandingInvoices.HideFindPanel()
        gvOutstandingInvoices.SaveLayoutToRegistry(InvoicingLayouts & "OutstandingInvoicesGridView")

    End Sub
End Class
End Namespace

' Payments are generated from the claim reconciliation grid. Ticked rows are filtered by
' reconciliation, settlement flag and claim status, then matched by reference tag to a benefit
' total in the second table of ds, and each match is passed to an invoice presenter. The Go
' button's fore color acts as a shared flag: payment creation runs only when it is black and sets
' it red afterwards. Cell clicks untick rows that cannot be paid, and the non-reconciled checkbox
' either deletes reconciled rows from the grid or reloads the claims.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.MPPresenter
Imports vellaLix.Data

Namespace vellaLix.UI
Partial Public Class HealthPointClaimsReconciliation
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IHealthPointClaimsReconciliation, IReport

    Private Sub btnCreatePayments_Click(sender As Object, e As EventArgs) Handles btnCreatePayments.Click
        ' Only a black Go button is accepted. This handler turns it red at the end, so a second
        ' run is blocked until something restores black.
        If btnGo.Appearance.ForeColor <> Color.Black Then
            XtraMessageBox.Show("Please click load to reload the grid before creating payments", "Reload Claims data", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        MainForm.ShowNewWaitDialog("Generating Payments...")
        With Me.gvAppClaimReport
            For i As Integer = 0 To .RowCount - 1
                Dim createPayment As Boolean = CBool(.GetRowCellValue(i, Me.colCreatePayment))
                Dim reconciled As Boolean = CBool(.GetRowCellValue(i, Me.colReconciled))
                Dim isCSCSettlement As Boolean = CBool(.GetRowCellValue(i, Me.colCSCSettlement))
                Dim balance As Decimal = CDec(.GetRowCellValue(i, Me.colBalance))
                Dim refnumb As String = .GetRowCellValue(i, Me.colRefTag)
                Dim claimStatus As String = .GetRowCellValue(i, Me.colClaimStatus)
                Dim invGLGUID As Guid = CType(.GetRowCellValue(i, Me.colGLGUID), Guid)
                If createPayment Then
                    ' A ticked row is paid only if it is reconciled, not a CSC settlement, and has
                    ' one of these four statuses. Any other status, including VOID, CAN or AVOID,
                    ' is skipped silently.
                    If reconciled AndAlso Not isCSCSettlement AndAlso (claimStatus = "NEW" Or claimStatus = "APPROVED" Or claimStatus = "PAY" Or claimStatus = "TPY") Then
                        Dim TBP As Decimal = 0
                        Dim ref As String
                        ' This is a linear scan of the second table, stopping at the first row
                        ' whose reftag equals this row's tag. If nothing matches, TBP stays 0 and
                        ' no payment is made.
                        For ii = 0 To ds.Tables(1).Rows.Count - 1
                            ref = ds.Tables(1).Rows(ii).Item("reftag")
                            If refnumb = ref Then
                                TBP = CDec(ds.Tables(1).Rows(ii).Item("privatehealthfundtotalbenefitamount"))
                                Exit For
                            End If
                        Next
                        ' The payment is the benefit total, never the balance. With TBP 100, a
                        ' balance of 120 pays 100, but a balance of 80 pays nothing.
                        If TBP > 0 AndAlso balance >= TBP Then
                            Me.CreatePayment(invGLGUID, TBP)
                        End If
                    End If
                End If
            Next
        End With
        btnGo.Appearance.ForeColor = Color.Red
        MainForm.HideNewWaitDialog()
        XtraMessageBox.Show("Payments are created", "Create Payments", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' A new presenter is built per payment. Its integer result is returned, but the
    ''' create-payments loop discards it.
    ''' </summary>
    Private Function CreatePayment(invGLGUID As Guid, benefitAmount As Decimal) As Integer
        Return New InvoicePresenter(invGLGUID).GeneratePayment(invGLGUID, benefitAmount)
    End Function

    Private Sub gvAppClaimReport_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvAppClaimReport.CellValueChanged
    End Sub

    Private Sub gvAppClaimReport_Click(sender As Object, e As EventArgs) Handles gvAppClaimReport.Click
    End Sub

    Private Sub gvAppClaimReport_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles gvAppClaimReport.RowCellClick
        ' The column is matched by its Name string, so renaming the column control stops this
        ' check from firing.
        If e.Column.Name = "colCreatePayment" Then
            Dim createPayment As Boolean = CBool(gvAppClaimReport.GetRowCellValue(e.RowHandle, Me.colCreatePayment))
            Dim reconciled As Boolean = CBool(gvAppClaimReport.GetRowCellValue(e.RowHandle, Me.colReconciled))
            Dim claimStatus As String = gvAppClaimReport.GetRowCellValue(e.RowHandle, Me.colClaimStatus)
            ' The reconciliation check wins over the status check, so only one warning is shown
            ' per click before the tick is cleared.
            If createPayment AndAlso Not reconciled Then
                XtraMessageBox.Show("Payments won't create if the claim is not reconciled", "Create Payments", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gvAppClaimReport.SetRowCellValue(e.RowHandle, Me.colCreatePayment, False)
            ElseIf claimStatus = "VOID" Or claimStatus = "CAN" Or claimStatus = "AVOID" Then
                XtraMessageBox.Show("Payments won't create if the claim status is ""VOID"", ""CAN"", or ""AVOID""", "Create Payments", MessageBoxButtons.OK, MessageBoxIcon.Information)
                gvAppClaimReport.SetRowCellValue(e.RowHandle, Me.colCreatePayment, False)
            End If
        End If
    End Sub

    Private Sub chkNonReconciledClaims_CheckedChanged(sender As Object, e As EventArgs) Handles chkNonReconciledClaims.CheckedChanged
        If chkNonReconciledClaims.Checked Then
            Dim ii As Integer
            With gvAppClaimReport
                ' Walking backwards keeps the lower row handles valid while rows above them are
                ' deleted.
                For ii = .RowCount - 1 To 0 Step -1
                    If CBool(.GetRowCellValue(ii, Me.colReconciled)) Then
                        gvAppClaimReport.DeleteRow(ii)
                    End If
                Next
            End With
            Me.grdAppClaimReport.RefreshDataSource()
        Else
            ' Unticking restores the deleted rows by reloading the full claim list rather than
            ' undoing the deletions.
            LoadClaims()
        End If
    End Sub

    Private Sub LnkEditInvoice_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles LnkEditInvoice.OpenLink
        ' The invoice form is looked up by name only after GetInvoiceView returns true. It then
        ' loads the focused row's client and GL record as an invoice.
        If CType(Application.OpenForms("MainForm"), MainForm).GetInvoiceView Then
            Dim InvoiceView As InvoiceMasterForm = Application.OpenForms("InvoiceMasterForm")
            Dim ClientGUID As Guid = CType(gvAppClaimReport.GetFocusedDataRow().Item("ClientGUID"), Guid)
            Dim GLGUID As Guid = CType(gvAppClaimReport.GetFocusedDataRow().Item("GLGUID"), Guid)
            InvoiceView.LoadGLRecord(ClientGUID, GLGUID, TransactionType.Invoice)
        End If
    End Sub
End Class
End Namespace

' Drives a tabbed claim report with four grid views (all, complete, pending, failed), one per tab.
' CustomRowCellEdit swaps each row's action buttons for read-only disabled variants when the row
' lacks the data that action needs. Button and link handlers get the GridView from the sender's
' parent GridControl and read values from its focused row. They then hand the work to _presenter,
' PelvaRio or the invoice form, and most of them finish by calling GetData to reload. Grid layouts
' are saved to the registry when the form closes and can be restored from "Temp" keys, and
' ShowingInvalid toggles a status filter on gvAll.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTab.ViewInfo
Imports PelvaRio
Imports vellaLix.MPPresenter
Imports System.Linq
Imports MPData
Imports vellaLix.Data

Namespace vellaLix.UI
Partial Public Class MedicareClaimReport
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IMedicareClaimReport

    ''' <summary>
    ''' Runs a status check on the claims in the given view and reloads the grid afterwards through
    ''' GetData. For each index where GetChildRowCount reports children, it checks every child row.
    ''' Otherwise it checks the row itself.
    ''' </summary>
    Private Sub CheckStatusAll(gv As GridView)
        ' Both exits from this method hide this dialog: the "FORBIDDEN" return and the normal end.
        MainForm.ShowNewWaitDialog("Checking Status...")
        Dim RowHandle As Integer = -1
        Dim ChildRowHandle As Integer = -1

        For i As Integer = 0 To gv.RowCount
            ' A positive child count means the index is treated as a group, and each child's
            ' handle is resolved through GetChildRowHandle.
            If gv.GetChildRowCount(i) > 0 Then
                For j As Integer = 0 To gv.GetChildRowCount(i) - 1
                    ChildRowHandle = gv.GetChildRowHandle(i, j)
                    Dim ChildClaimStatus As Object = gv.GetRowCellValue(ChildRowHandle, "ClaimStatus")
                    ' Rows with no ClaimID are skipped because there is nothing to query, and
                    ' manually declined claims are never rechecked; a null status is still
                    ' checked.
                    If gv.GetRowCellValue(ChildRowHandle, "ClaimID") IsNot Nothing Then
                        If IsNothing(ChildClaimStatus) OrElse Not ChildClaimStatus.Equals("MANUALLY DECLINED") Then
                            ' The result is ignored for child rows, so a "FORBIDDEN" reply here
                            ' does not stop the loop.
                            _presenter.CheckStatus(gv.GetRowCellValue(ChildRowHandle, "ClaimID"), gv.GetRowCellValue(ChildRowHandle, "MedicareClaimHistoryGUID"), gv.GetRowCellValue(ChildRowHandle, "AuthGroupID"))
                        End If
                    End If
                Next
            Else
                ' Converts the visible index into a row handle before reading its cells.
                RowHandle = gv.GetRowHandle(i)
                Dim ClaimStatus As Object = gv.GetRowCellValue(RowHandle, "ClaimStatus")
                If gv.GetRowCellValue(RowHandle, "ClaimID") IsNot Nothing Then
                    If IsNothing(ClaimStatus) OrElse Not ClaimStatus.Equals("MANUALLY DECLINED") Then
                        ' The first "FORBIDDEN" reply ends the whole run: the remaining rows are
                        ' not checked and GetData is not called.
                        If _presenter.CheckStatus(gv.GetRowCellValue(RowHandle, "ClaimID"), gv.GetRowCellValue(RowHandle, "MedicareClaimHistoryGUID"), gv.GetRowCellValue(RowHandle, "AuthGroupID")) = "FORBIDDEN" Then
                            MainForm.HideNewWaitDialog()
                            XtraMessageBox.Show("Status: FORBIDDEN " & vbCrLf & "License Mismatch. Please check that the installed license has the correct AuthGroupID and Minor ID.", "Fix the error before proceeding", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            Return
                        End If
                    End If
                End If
            End If
        Next

        MainForm.HideNewWaitDialog()
        ' Reloads the rows so that statuses updated by the presenter appear in the grids.
        GetData()
    End Sub

    ''' <summary>
    ''' Shared by all four views; it chooses the editor for each cell separately. All rows share one
    ''' column editor, so setting e.RepositoryItem to a disabled item greys out only this row's
    ''' button and leaves the column as it is.
    ''' </summary>
    Private Sub gvMedicareClaims_CustomRowCellEdit(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs) Handles gvAll.CustomRowCellEdit, gvComplete.CustomRowCellEdit, gvPending.CustomRowCellEdit, gvFailed.CustomRowCellEdit
        Dim gv As GridView = CType(sender, GridView)
        Try

            ' Columns without an in-place editor have no button to swap.
            If IsNothing(e.Column.ColumnEdit) Then Return

            If e.Column.ColumnEdit.Equals(btnCheckStatusx) Or e.Column.ColumnEdit.Equals(btnProcessPaymentx) Or e.Column.ColumnEdit.Equals(btnProcessClaimx) Then
                Dim authgroupid As Object = gv.GetRowCellValue(e.RowHandle, colAuthGroupID) '1801 or -1976307
                Dim claimtranid As Object = gv.GetRowCellValue(e.RowHandle, colClaimTransactionID)
                ' Disabled when AuthGroupID is missing or zero, or ClaimTransactionID is missing
                ' or an empty string. For example, AuthGroupID 0 disables the button whatever the
                ' transaction ID is. A non-numeric AuthGroupID makes CInt throw, and the Catch
                ' below reports it.
                If (IsNothing(authgroupid) OrElse CInt(authgroupid) = 0) Or (IsNothing(claimtranid) OrElse claimtranid.Equals("")) Then
                    e.RepositoryItem = btnCheckStatusDisabledx
                    e.RepositoryItem.ReadOnly = True
                End If
            End If


            ' Resubmit is disabled when CannotResubmit returns True, when the row is already
            ' flagged Resubmitted, or when it has no ClaimStatus.
            If e.Column.ColumnEdit.Equals(btnResubmitx) Then 'when the color is grey, then disabled
                'disable the resubmit if it has been resubmitted already or it is not a medicare claim
                If CannotResubmit(e, gv) OrElse gv.GetRowCellValue(e.RowHandle, "Resubmitted").Equals(True) OrElse IsNothing(gv.GetRowCellValue(e.RowHandle, "ClaimStatus")) Then
                    e.RepositoryItem = btnResubmitDisabledx
                    e.RepositoryItem.ReadOnly = True

                End If

            End If

            ' Disabled when the row links to no history record, whether the value is missing or
            ' Guid.Empty.
            If e.Column.ColumnEdit.Equals(btnGoToLinkedRecordx) Then
                If IsNothing(gv.GetRowCellValue(e.RowHandle, "LinkedToMedicareHistoryGuid")) OrElse gv.GetRowCellValue(e.RowHandle, "LinkedToMedicareHistoryGuid").Equals(System.Guid.Empty) Then
                    e.RepositoryItem = btnGoToLinkedRecordDisabledx
                    e.RepositoryItem.ReadOnly = True
                End If
            End If

        Catch ex As Exception
            ' The placeholder {1} is vbCrLf, so the column name, editor name, message and stack
            ' trace each appear on their own line.
            XtraMessageBox.Show(String.Format("Error - {0}{1}{2}{1}{3}{1}{4}", e.Column.Name, vbCrLf, e.RepositoryItem.Name, ex.Message, ex.StackTrace), "Error: CustomRowCellEdit", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the resubmit button must be disabled. It is True for the auto-filter row,
    ''' for a status that is null, empty, NEW, COMPLETE, OK, INVALID, PROCESSED or DUPLICATE, for a
    ''' null ClaimType, and for a MEDICARE claim not manually declined. Example: a MEDICARE claim
    ''' with status "MANUALLY DECLINED" makes both flags False, so the result is False and the
    ''' button stays enabled.
    ''' </summary>
    Private Function CannotResubmit(e As CustomRowCellEditEventArgs, gv As GridView) As Boolean

        'When the claim has been submitted successfully or is new, you can not resubmit
        If e.RowHandle.Equals(GridControl.AutoFilterRowHandle) Then
            Return True 'auto filter row
        Else

            Dim ClaimStatus = gv.GetRowCellValue(e.RowHandle, "ClaimStatus")
            Dim IsUnsuccessful As Boolean = ( _
                                IsNothing(ClaimStatus) OrElse _
                                ClaimStatus.Equals("") OrElse _
                                ClaimStatus.Equals("NEW") OrElse _
                                ClaimStatus.Equals("COMPLETE") OrElse _
                                ClaimStatus.Equals("OK") OrElse _
                                ClaimStatus.Equals("INVALID") OrElse _
                                ClaimStatus.Equals("PROCESSED") OrElse _
                                ClaimStatus.Equals("DUPLICATE"))

            Dim ClaimType = gv.GetRowCellValue(e.RowHandle, "ClaimType")
            ' Going by the code, this flag is True for a null type or for MEDICARE without a
            ' manual decline, so other claim types leave it False. Convert.ToString turns a null
            ' status into "" so the comparison cannot throw.
            Dim IsNotMedicare As Boolean = (IsNothing(ClaimType) OrElse _
                                            (ClaimType.Equals("MEDICARE") And Convert.ToString(ClaimStatus) <> "MANUALLY DECLINED"))

            If IsUnsuccessful Or IsNotMedicare Then
                Return True 'the resubmit btn should not be active for complete/new claims, nor for medicare claims that were not manually declined
            ElseIf Not IsNotMedicare Then
                Return False
            Else
                'Is it already prepared for resubmission
                Return _presenter.AlreadyPreparedForResubmission(CType(gv.GetRowCellValue(e.RowHandle, "InvoiceObject"), Guid))
            End If

        End If

    End Function

    ''' <summary>
    ''' Checks only the grid on the tab currently selected.
    ''' </summary>
    Private Sub btnCheckStatusAll_Click(sender As Object, e As EventArgs) Handles btnCheckStatusAll.Click
        Dim gv As GridView = GetSelectedGridView()
        CheckStatusAll(gv)

    End Sub

    ''' <summary>
    ''' Matches the selected tab page to its grid by page name; an unrecognised page falls back to
    ''' gvAll.
    ''' </summary>
    Private Function GetSelectedGridView() As GridView
        Select Case TabbedControlGroup1.SelectedTabPage.Name
            Case lcgFailed.Name
                Return gvFailed
            Case lcgAll.Name
                Return gvAll
            Case lcgComplete.Name
                Return gvComplete
            Case lcgPending.Name
                Return gvPending
            Case Else
                Return gvAll
        End Select
    End Function

    ''' <summary>
    ''' Passes the focused row's ClaimID and AuthGroupID to PelvaRio's process simulation and shows
    ''' the string it returns.
    ''' </summary>
    Private Sub btnProcessClaim_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnProcessClaimx.ButtonClick
        'this function is NOT supposed to be called

        Dim grid = DirectCast(DirectCast(sender, Control).Parent, DevExpress.XtraGrid.GridControl)
        Dim gv As GridView = DirectCast(grid.MainView, GridView)

        Dim result As String = PelvaRio.Main.SimulateProcess(gv.GetFocusedRowCellValue("ClaimID").ToString, gv.GetFocusedRowCellValue("AuthGroupID").ToString)

        ' Reloads before the message box so the grid already reflects the simulated processing
        ' when the result appears.
        GetData()

        MessageBox.Show(result)
    End Sub

    Private Sub btnProcessPayment_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnProcessPaymentx.ButtonClick
        'this function is NOT supposed to be called

        Dim grid = DirectCast(DirectCast(sender, Control).Parent, DevExpress.XtraGrid.GridControl)
        Dim gv As GridView = DirectCast(grid.MainView, GridView)
        ' Works the same way as the process simulation above, but calls PelvaRio's payment
        ' simulation.
        Dim result As String = PelvaRio.Main.SimulatePayment(gv.GetFocusedRowCellValue("ClaimID").ToString, gv.GetFocusedRowCellValue("AuthGroupID").ToString)

        GetData()

        MessageBox.Show(result)

    End Sub


    ''' <summary>
    ''' Each view has its own registry key, so the four layouts are saved and restored
    ''' independently.
    ''' </summary>
    Private Sub MedicareClaimReport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        gvAll.SaveLayoutToRegistry(regKeyMedicareClaimReport)
        gvComplete.SaveLayoutToRegistry(regKeyMedicareClaimReport_Complete)
        gvFailed.SaveLayoutToRegistry(regKeyMedicareClaimReport_Failed)
        gvPending.SaveLayoutToRegistry(regKeyMedicareClaimReport_Pending)
    End Sub

    ''' <summary>
    ''' Sets UpdateRequired whenever any of the four views raises LayoutUpgrade.
    ''' </summary>
    Private Sub gvMedicareClaims_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles gvAll.LayoutUpgrade, gvComplete.LayoutUpgrade, gvPending.LayoutUpgrade, gvFailed.LayoutUpgrade
        UpdateRequired = True
    End Sub

    Private Sub LoadPractitioners()
        With ddPractitionerx
            ' The dropdown stores UserID and shows UserFirstLastName for each practitioner in the
            ' application-wide list.
            .DataSource = My.Application.PractitionerList
            .ValueMember = "UserID"
            .DisplayMember = "UserFirstLastName"
        End With
    End Sub

    ''' <summary>
    ''' Opens the invoice view and loads the row's invoice. PrepareForResubmission runs only if
    ''' LoadGLRecord succeeds. Assigning the Object cell values straight to Guid variables relies on
    ''' implicit late-bound conversion.
    ''' </summary>
    Private Sub btnResubmit_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles btnResubmitx.ButtonClick

        Dim grid = DirectCast(DirectCast(sender, Control).Parent, DevExpress.XtraGrid.GridControl)
        Dim gv As GridView = DirectCast(grid.MainView, GridView)

        Dim ClientGUID As Guid = gv.GetFocusedRowCellValue("ClientGUID")
        Dim ClaimType As String = CStr(gv.GetFocusedRowCellValue("ClaimType")) 'MEDICARE, DVA, NDIS
        Dim InvoiceID As Guid = CType(gv.GetFocusedRowCellValue("InvoiceObject"), Guid)
        Dim ClaimID As String = CStr(gv.GetFocusedRowCellValue("ClaimID"))
        Dim MedicareClaimHistoryGuid As Guid = gv.GetFocusedRowCellValue("MedicareClaimHistoryGUID")

        'show the invoice screen then load the previous invoice for this client.  Then carry across claim details from original invoice.
        If MainForm.GetInvoiceView() Then
            ' Finds the invoice form by name among the open forms, which works only after
            ' GetInvoiceView has returned True.
            Dim InvoiceFontMaster As InvoiceMasterForm = DirectCast(My.Application.OpenForms.Item("InvoiceMasterForm"), InvoiceMasterForm)

            If InvoiceFontMaster.LoadGLRecord(InvoiceID.ToString) Then
                InvoiceFontMaster.PrepareForResubmission(InvoiceID, ClaimType, ClaimID, MedicareClaimHistoryGuid)

            End If
        End If

    End Sub

    Private Sub lnkClaimIDx_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkClaimIDx.OpenLink
        Dim grid = DirectCast(DirectCast(sender, Control).Parent, DevExpress.XtraGrid.GridControl)
        Dim gv As GridView = DirectCast(grid.MainView, GridView)
        Dim MedicareClaimHistoryGuid As Guid = gv.GetFocusedRowCellValue("MedicareClaimHistoryGUID")
        ' Shows the claim details modally for the focused row's history GUID.
        Dim x As New PelvaRio.ClaimDetails(MedicareClaimHistoryGuid)

        x.ShowDialog()
    End Sub

    Private Sub lnkInvoiceIDx_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkInvoiceIDx.OpenLink
        Dim grid = DirectCast(DirectCast(sender, Control).Parent, DevExpress.XtraGrid.GridControl)
        Dim gv As GridView = DirectCast(grid.MainView, GridView)
        Dim InvoiceGuid As Guid = gv.GetFocusedRowCellValue("InvoiceObject")

        If MainForm.GetInvoiceView() Then
            Dim InvoiceFontForm As InvoiceMasterForm = DirectCast(My.Application.OpenForms.Item("InvoiceMasterForm"), InvoiceMasterForm)
            ' The Boolean returned by LoadGLRecord is ignored here, so a failed load gives no
            ' message.
            InvoiceFontForm.LoadGLRecord(InvoiceGuid.ToString)
        End If
    End Sub

    Private Sub lnkPaymentIDx_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles lnkPaymentIDx.OpenLink
        Dim grid = DirectCast(DirectCast(sender, Control).Parent, DevExpress.XtraGrid.GridControl)
        Dim gv As GridView = DirectCast(grid.MainView, GridView)
        ' Payment rows open in the same invoice form; LoadGLRecord receives the payment GUID
        ' instead of an invoice GUID.
        Dim PaymentGuid As Guid = gv.GetFocusedRowCellValue("PaymentObject")

        If MainForm.GetInvoiceView() Then
            Dim InvoiceFontForm As InvoiceMasterForm = DirectCast(My.Application.OpenForms.Item("InvoiceMasterForm"), InvoiceMasterForm)
            InvoiceFontForm.LoadGLRecord(PaymentGuid.ToString)
        End If
    End Sub

    Private Sub btnResetGrids_Click(sender As Object, e As EventArgs) Handles btnResetGrids.Click
        If XtraMessageBox.Show("Reset all data grids to their default column order?", "Reset to Default layout", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
            ' Each default layout is read from the grid's own key with "Temp" appended, for
            ' example regKeyMedicareClaimReport followed by "Temp".
            gvAll.RestoreLayoutFromRegistry(String.Format("{0}Temp", regKeyMedicareClaimReport))
            gvComplete.RestoreLayoutFromRegistry(String.Format("{0}Temp", regKeyMedicareClaimReport_Complete))
            gvPending.RestoreLayoutFromRegistry(String.Format("{0}Temp", regKeyMedicareClaimReport_Pending))
            gvFailed.RestoreLayoutFromRegistry(String.Format("{0}Temp", regKeyMedicareClaimReport_Failed))
        End If


    End Sub

    ''' <summary>
    ''' Every custom header button on the tab group toggles the invalid-claim filter.
    ''' </summary>
    Private Sub TabbedControlGroup1_CustomHeaderButtonClick(sender As Object, e As CustomHeaderButtonEventArgs) Handles TabbedControlGroup1.CustomHeaderButtonClick
        ShowInvalidChange()
    End Sub

    ''' <summary>
    ''' Only gvAll is filtered. When ShowingInvalid is True, rows with status INVALID, empty or null
    ''' are hidden; otherwise the filter is cleared. The flag is flipped afterwards, so after each
    ''' call True means all rows are shown.
    ''' </summary>
    Private Sub ShowInvalidChange()
        If ShowingInvalid = True Then
            gvAll.ActiveFilterString = "[ClaimStatus] <> 'INVALID' AND [ClaimStatus] <> '' AND [ClaimStatus] IS NOT NULL"
        Else
            gvAll.ActiveFilterString = ""
        End If

        ShowingInvalid = Not ShowingInvalid

    End Sub

    ''' <summary>
    ''' Switches to the All tab and searches gvAll one row at a time for the row whose
    ''' MedicareClaimHistoryGUID matches the focused row's LinkedToMedicareHistoryGuid.
    ''' </summary>
    Private Sub btnGoToLinkedRecordx_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles btnGoToLinkedRecordx.ButtonClick

        'select all tab
        'Find the Medicare Claim History GUID and select it

        Dim grid = DirectCast(DirectCast(sender, Control).Parent, DevExpress.XtraGrid.GridControl)
        Dim gv As GridView = DirectCast(grid.MainView, GridView)
        Dim LinkedToMedicareHistoryGUID As Guid = gv.GetFocusedRowCellValue("LinkedToMedicareHistoryGuid")

        TabbedControlGroup1.SelectedTabPage = lcgAll

        ' Integer.MinValue serves as the not-found marker because a real loop index is never
        ' negative.
        Dim intFoundRec As Integer = Integer.MinValue

        For i = 0 To gvAll.RowCount - 1
            If Not IsNothing(gvAll.GetRow(i)) Then
                ' Each non-null row is expected to be a DevExpress.Xpo.ViewRecord, and its history
                ' GUID is read by column name.
                If (CType(gvAll.GetRow(i), DevExpress.Xpo.ViewRecord).Item("MedicareClaimHistoryGUID").Equals(LinkedToMedicareHistoryGUID)) Then
                    intFoundRec = i
                    Exit For
                End If
            End If

        Next

        ' When nothing matches, the All tab is still selected but focus does not move.
        If intFoundRec <> Integer.MinValue Then
            gvAll.FocusedRowHandle = intFoundRec
            gvAll.SelectRow(intFoundRec)
        End If


    End Sub


    Private Sub gvAll_RowStyle(sender As Object, e As RowStyleEventArgs) Handles gvAll.RowStyle

        Dim View As GridView = DirectCast(sender, GridView)

        ' Only a row that is both selected and focused turns red, such as the one the
        ' linked-record jump selects. HighPriority lets this colour override other row styling.
        If View.IsRowSelected(e.RowHandle) And View.FocusedRowHandle = e.RowHandle Then
            e.Appearance.ForeColor = Color.Red
            e.HighPriority = True

        End If
    End Sub

    Private Sub ddNotesx_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ddNotesx.ButtonClick

        ' Only button index 1 opens the note editor; other buttons on this editor do nothing here.
        If e.Button.Index = 1 Then 'notes
            Dim gv As GridView = GetSelectedGridView()
            ' The editor gets the focused row object from the current tab's grid, and the data is
            ' reloaded only when it returns OK.
            Dim frm As New MedicareClaimReportNoteEdit(gv.GetFocusedRow)

            If frm.ShowDialog = DialogResult.OK Then
                GetData()
            End If
        End If

    End Sub

    Private Sub btnVoid_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnVoid.ButtonClick

        Dim frm As New MessageConfirm("Proceeding with this action assumes that this claim has failed and" & vbCrLf & _
                                      "Medicare or DVA have requested that the claim be resubmitted." & vbCrLf & _
                                      "This action will change the claim status to Manual Decline and" & vbCrLf & _
                                      "allow a re-submission from the Failed tab in the usual manner.", "Confirmation of Manual Claim Decline")


        If frm.ShowDialog = DialogResult.OK Then
            ' With OrElse, the admin authorisation dialog appears only when the current user lacks
            ' permission 2020.
            If PermissionsManager.HasPermission(2020) OrElse New OptionsAdminAuthorise(2020).ShowDialog = DialogResult.OK Then
                Dim grid = DirectCast(DirectCast(sender, Control).Parent, DevExpress.XtraGrid.GridControl)
                Dim gv As GridView = DirectCast(grid.MainView, GridView)
                Dim MedicareClaimHistoryGuid As Guid = gv.GetFocusedRowCellValue("MedicareClaimHistoryGUID")

                ' Voids the focused claim and records the current user's name, then reloads the
                ' grids so the row shows its new status.
                _presenter.VoidClaim(MedicareClaimHistoryGuid, My.Application.CurrentUser.UserFirstLastName)

                GetData()
            End If
        End If

    End Sub
End Class
End Namespace

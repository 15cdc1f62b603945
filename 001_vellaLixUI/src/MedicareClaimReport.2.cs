/*
 * Drives the interactive part of a Medicare claim report that shows the same kind of claim rows on
 * four tabbed grids: All, Complete, Pending and Failed. A per-cell editor hook swaps action
 * buttons for disabled variants based on each row's status, IDs and links. The button and link
 * handlers read the focused row of the grid that owns the clicked editor. They then run a
 * simulated process or payment, open claim details or invoices, or jump to a linked row, and most
 * of them reload through GetData afterwards. Grid layouts are written to per-tab registry keys on
 * close and read back from matching "Temp" keys on reset. The ShowingInvalid flag controls the All
 * grid's status filter.
 */
namespace vellaLix.UI
{
    using global::System;
    using global::System.Collections.Generic;
    using global::System.ComponentModel;
    using global::System.Data;
    using global::System.Diagnostics;
    using global::System.Drawing;
    using global::System.Runtime.CompilerServices;
    using global::System.Windows.Forms;
    using global::DevExpress.Utils;
    using global::DevExpress.XtraEditors;
    using global::DevExpress.XtraEditors.Controls;
    using global::DevExpress.XtraEditors.Repository;
    using global::DevExpress.XtraGrid;
    using global::DevExpress.XtraGrid.Views.Base;
    using global::DevExpress.XtraGrid.Views.Grid;
    using global::DevExpress.XtraLayout;
    using global::DevExpress.XtraTab.ViewInfo;
    using global::vellaLix.MPPresenter;
    using global::PelvaRio;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;


    public partial class MedicareClaimReport : DevExpress.XtraEditors.XtraForm, IMedicareClaimReport
    {
        /// <summary>
        /// Grid views, key columns, tab groups and repository editors for the four tabs. The
        /// editors ending in "x" are matched with Equals in gvMedicareClaims_CustomRowCellEdit, and
        /// each "Disabled" item stands in for its enabled counterpart.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvAll { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimTransactionID { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuthGroupID { get; set; }
        internal virtual DevExpress.XtraLayout.TabbedControlGroup TabbedControlGroup1 { get; set; }
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvFailed { get; set; }
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvPending { get; set; }
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvComplete { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgComplete { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgPending { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgFailed { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgAll { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnCheckStatusx { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnResubmitx { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnProcessPaymentx { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnProcessClaimx { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnResubmitDisabledx { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit btnCheckStatusDisabledx { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddPractitionerx { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnGoToLinkedRecordx { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnGoToLinkedRecordDisabledx { get; set; }

        /// <summary>
        /// Called as a grid picks the editor for each cell. Only columns that already have a
        /// ColumnEdit are examined, and the enabled editor is kept unless a rule below replaces it
        /// with its disabled variant.
        /// </summary>
        private void gvMedicareClaims_CustomRowCellEdit(object sender, CustomRowCellEditEventArgs e)
        {
            var gv = (GridView)sender;
            try
            {
                if (!ReferenceEquals(((CustomRowCellEventArgs)e).Column.ColumnEdit, null))
                {
                    // check status button
                    if (((object)((CustomRowCellEventArgs)e).Column.ColumnEdit).Equals(btnCheckStatusx) | ((object)((CustomRowCellEventArgs)e).Column.ColumnEdit).Equals(btnProcessPaymentx) | ((object)((CustomRowCellEventArgs)e).Column.ColumnEdit).Equals(btnProcessClaimx))
                    {
                        var authGroupId = RuntimeHelpers.GetObjectValue(gv.GetRowCellValue(((CustomRowCellEventArgs)e).RowHandle, this.colAuthGroupID));
                        var claimTransactionId = RuntimeHelpers.GetObjectValue(gv.GetRowCellValue(((CustomRowCellEventArgs)e).RowHandle, this.colClaimTransactionID));
                        // Check-status, process-payment and process-claim cells all fall back to
                        // the single disabled text editor when AuthGroupID is null or 0, or
                        // ClaimTransactionID is null or "". For example, AuthGroupID 0 with a
                        // non-empty transaction ID still disables the cell. Conversion errors here
                        // fall to the catch below.
                        if ((ReferenceEquals(RuntimeHelpers.GetObjectValue(authGroupId), null) || Conversions.ToInteger(authGroupId) == 0) | (ReferenceEquals(RuntimeHelpers.GetObjectValue(claimTransactionId), null) || claimTransactionId.Equals("")))
                        {
                            e.RepositoryItem = (RepositoryItem)this.btnCheckStatusDisabledx;
                            // The disabled item is one shared instance, so marking it read-only
                            // applies to every cell it is assigned to.
                            e.RepositoryItem.ReadOnly = true;
                        }
                    }

                    if (((object)((CustomRowCellEventArgs)e).Column.ColumnEdit).Equals(this.btnResubmitx))
                    {
                        // Resubmit stays enabled only when CannotResubmit is false, the row is not
                        // already flagged Resubmitted, and ClaimStatus has a value.
                        if (this.CannotResubmit(e, gv) || ((object)gv.GetRowCellValue(((CustomRowCellEventArgs)e).RowHandle, "Resubmitted")).Equals(true) || ReferenceEquals(RuntimeHelpers.GetObjectValue(gv.GetRowCellValue(((CustomRowCellEventArgs)e).RowHandle, "ClaimStatus")), null))
                        {
                            e.RepositoryItem = (RepositoryItem)this.btnResubmitDisabledx;
                            e.RepositoryItem.ReadOnly = true;
                        }
                    }

                    if (((object)((CustomRowCellEventArgs)e).Column.ColumnEdit).Equals(this.btnGoToLinkedRecordx))
                    {
                        // The jump-to-linked-record button is disabled when the row has no linked
                        // history GUID, whether the value is null or Guid.Empty.
                        if (ReferenceEquals(RuntimeHelpers.GetObjectValue(gv.GetRowCellValue(((CustomRowCellEventArgs)e).RowHandle, "LinkedToMedicareHistoryGuid")), null) || ((object)gv.GetRowCellValue(((CustomRowCellEventArgs)e).RowHandle, "LinkedToMedicareHistoryGuid")).Equals(Guid.Empty))
                        {
                            e.RepositoryItem = (RepositoryItem)this.btnGoToLinkedRecordDisabledx;
                            e.RepositoryItem.ReadOnly = true;
                        }
                    }
                }
            }
            catch (Exception exception1)
            {
                // Any exception is reported in a message box with the column name, the editor
                // name, the message and the stack trace, so a single bad cell does not stop the
                // grid from drawing. The ProjectData calls keep the Visual Basic error state in
                // step.
                ProjectData.SetProjectError(exception1);
                var exception = exception1;
                XtraMessageBox.Show($"Error - {((CustomRowCellEventArgs)e).Column.Name}{"\r\n"}{e.RepositoryItem.Name}{"\r\n"}{exception.Message}{"\r\n"}{exception.StackTrace}", "Error: CustomRowCellEdit", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Returns true when resubmission is blocked. This happens when ClaimStatus is null, "",
        /// NEW, COMPLETE, OK, INVALID, PROCESSED or DUPLICATE, or when ClaimType is null or
        /// "MEDICARE". For example, a status outside that list on a claim whose type is not
        /// "MEDICARE" returns false.
        /// </summary>
        private bool CannotResubmit(CustomRowCellEditEventArgs e, GridView gv)
        {
            var value = RuntimeHelpers.GetObjectValue(gv.GetRowCellValue(((CustomRowCellEventArgs)e).RowHandle, "ClaimStatus"));
            var boolValue_1 = ReferenceEquals(RuntimeHelpers.GetObjectValue(value), null) || value.Equals("") || value.Equals("NEW") || value.Equals("COMPLETE") || value.Equals("OK") || value.Equals("INVALID") || value.Equals("PROCESSED") || value.Equals("DUPLICATE");
            var claimType = RuntimeHelpers.GetObjectValue(gv.GetRowCellValue(((CustomRowCellEventArgs)e).RowHandle, "ClaimType"));
            var flag = ReferenceEquals(RuntimeHelpers.GetObjectValue(claimType), null) || claimType.Equals("MEDICARE");
            bool boolValue_2;
            if (boolValue_1 | flag)
            {
                boolValue_2 = true;
            }
            else
            {
                boolValue_2 = false;
            }

            return boolValue_2;

        }

        private void btnCheckStatusAll_Click(object sender, EventArgs e)
        {
            var gv = this.GetSelectedGridView();
            // Acts on the grid of whichever tab is currently selected, not on a fixed grid.
            this.CheckStatusAll(gv);
        }

        /// <summary>
        /// Maps the selected tab page to its grid by comparing layout-group names with a
        /// case-sensitive binary comparison. Any tab that matches none of the four, including no
        /// selection, falls back to gvAll.
        /// </summary>
        private GridView GetSelectedGridView()
        {
            GridView gvBase;
            var selectedTabPage = ((BaseLayoutItem)((TabbedGroup)this.TabbedControlGroup1).SelectedTabPage).Name;
            if (Operators.CompareString(selectedTabPage, ((BaseLayoutItem)this.lcgFailed).Name, false) == 0)
            {
                gvBase = this.gvFailed;
            }
            else if (Operators.CompareString(selectedTabPage, ((BaseLayoutItem)this.lcgAll).Name, false) == 0)
            {
                gvBase = this.gvAll;
            }
            else if (Operators.CompareString(selectedTabPage, ((BaseLayoutItem)this.lcgComplete).Name, false) == 0)
            {
                gvBase = this.gvComplete;
            }
            else if (Operators.CompareString(selectedTabPage, ((BaseLayoutItem)this.lcgPending).Name, false) == 0)
            {
                gvBase = this.gvPending;
            }
            else
            {
                gvBase = this.gvAll;
            }

            return gvBase;
        }

        private void btnProcessClaim_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            // The sender is the in-cell editor, and its Parent is the GridControl, so MainView is
            // the grid whose focused row was clicked. ToString on a missing ClaimID or AuthGroupID
            // value would throw.
            var gv = (GridView)((GridControl)((BaseEdit)sender).Parent).MainView;
            var result = global::PelvaRio.Main.SimulateProcess(gv.GetFocusedRowCellValue("ClaimID").ToString(), gv.GetFocusedRowCellValue("AuthGroupID").ToString());
            // The data is reloaded before the result is shown, so the grid already reflects the
            // processed claim when the message box appears.
            this.GetData();
            MessageBox.Show(result);
        }

        private void btnProcessPayment_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            var gv = (GridView)((GridControl)((BaseEdit)sender).Parent).MainView;
            var result = global::PelvaRio.Main.SimulatePayment(gv.GetFocusedRowCellValue("ClaimID").ToString(), gv.GetFocusedRowCellValue("AuthGroupID").ToString());
            this.GetData();
            MessageBox.Show(result);
        }

        /// <summary>
        /// Each grid saves its layout under its own registry key; btnResetGrids_Click restores from
        /// keys with the same names plus "Temp".
        /// </summary>
        private void MedicareClaimReport_FormClosing(object sender, FormClosingEventArgs e)
        {
            this.gvAll.SaveLayoutToRegistry(this.regKeyMedicareClaimReport);
            this.gvComplete.SaveLayoutToRegistry(this.regKeyMedicareClaimReport_Complete);
            this.gvFailed.SaveLayoutToRegistry(this.regKeyMedicareClaimReport_Failed);
            this.gvPending.SaveLayoutToRegistry(this.regKeyMedicareClaimReport_Pending);
        }


        private void gvMedicareClaims_LayoutUpgrade(object sender, LayoutUpgradeEventArgs e)
        {
            // Only raises the UpdateRequired flag when a stored layout is being upgraded; other
            // code decides what to do with it.
            this.UpdateRequired = true;
        }

        /// <summary>
        /// The practitioner drop-down stores UserID as the cell value and shows UserFirstLastName,
        /// both taken from the application-wide practitioner list.
        /// </summary>
        private void LoadPractitioners()
        {
            var repositoryItemLookUpEdit = this.ddPractitionerx;
            repositoryItemLookUpEdit.DataSource = My.MyApplication.PractitionerList;
            repositoryItemLookUpEdit.ValueMember = "UserID";
            repositoryItemLookUpEdit.DisplayMember = "UserFirstLastName";
        }

        private void btnResubmit_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            var gv = (GridView)((GridControl)((BaseEdit)sender).Parent).MainView;
            var clientID = (Guid?)gv.GetFocusedRowCellValue("ClientGUID") ?? Guid.Empty;
            var claimType = Conversions.ToString(gv.GetFocusedRowCellValue("ClaimType"));
            var invoiceGuid = (Guid?)gv.GetFocusedRowCellValue("InvoiceObject") ?? Guid.Empty;
            var claimID = Conversions.ToString(gv.GetFocusedRowCellValue("ClaimID"));
            var medicareClaimHistoryGuid = (Guid?)gv.GetFocusedRowCellValue("MedicareClaimHistoryGUID") ?? Guid.Empty;
            // The resubmission is only prepared when the invoice view opens and the invoice form
            // then loads the GL record for the row's invoice. The form is fetched by its name
            // "InvoiceMasterForm" from the open forms.
            if (My.MyProject.Forms.MainForm.GetInvoiceView())
            {
                var invoiceMasterForm = (InvoiceMasterForm)My.MyProject.Application.OpenForms["InvoiceMasterForm"];
                if (invoiceMasterForm.LoadGLRecord(invoiceGuid.ToString()))
                {
                    invoiceMasterForm.PrepareForResubmission(invoiceGuid, claimType, claimID, medicareClaimHistoryGuid);
                }
            }
        }

        private void lnkClaimIDx_OpenLink(object sender, OpenLinkEventArgs e)
        {
            var gv = (GridView)((GridControl)((BaseEdit)sender).Parent).MainView;
            // A null history GUID becomes Guid.Empty, and the details form is still opened,
            // modally, with that value.
            var claimGuid = (Guid?)gv.GetFocusedRowCellValue("MedicareClaimHistoryGUID") ?? Guid.Empty;
            var claimDetails = new ClaimDetails(claimGuid);
            claimDetails.ShowDialog();
        }

        private void lnkInvoiceIDx_OpenLink(object sender, OpenLinkEventArgs e)
        {
            var gv = (GridView)((GridControl)((BaseEdit)sender).Parent).MainView;
            var invoiceGuid = (Guid?)gv.GetFocusedRowCellValue("InvoiceObject") ?? Guid.Empty;
            if (My.MyProject.Forms.MainForm.GetInvoiceView())
            {
                ((InvoiceMasterForm)My.MyProject.Application.OpenForms["InvoiceMasterForm"]).LoadGLRecord(invoiceGuid.ToString());
            }
        }

        private void lnkPaymentIDx_OpenLink(object sender, OpenLinkEventArgs e)
        {
            var gv = (GridView)((GridControl)((BaseEdit)sender).Parent).MainView;
            // Despite the variable name, this opens the row's PaymentObject record in the same
            // invoice form used for invoices.
            var invoiceGuid = (Guid?)gv.GetFocusedRowCellValue("PaymentObject") ?? Guid.Empty;
            if (My.MyProject.Forms.MainForm.GetInvoiceView())
            {
                ((InvoiceMasterForm)My.MyProject.Application.OpenForms["InvoiceMasterForm"]).LoadGLRecord(invoiceGuid.ToString());
            }
        }

        private void btnResetGrids_Click(object sender, EventArgs e)
        {
            // Nothing changes unless the user confirms with OK.
            if (XtraMessageBox.Show("Reset all data grids to their default column order?", "Reset to Default layout", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) == DialogResult.OK)
            {
                this.gvAll.RestoreLayoutFromRegistry(this.regKeyMedicareClaimReport + "Temp");
                this.gvComplete.RestoreLayoutFromRegistry(this.regKeyMedicareClaimReport_Complete + "Temp");
                this.gvPending.RestoreLayoutFromRegistry(this.regKeyMedicareClaimReport_Pending + "Temp");
                this.gvFailed.RestoreLayoutFromRegistry(this.regKeyMedicareClaimReport_Failed + "Temp");
            }
        }

        private void TabbedControlGroup1_CustomHeaderButtonClick(object sender, CustomHeaderButtonEventArgs e)
        {
            this.ShowInvalidChange();
        }

        /// <summary>
        /// Toggles the All grid's filter, then flips the flag. If ShowingInvalid is true, the
        /// filter hides rows whose status is INVALID, empty or null, and the flag becomes false;
        /// the next call clears the filter and sets it back to true.
        /// </summary>
        private void ShowInvalidChange()
        {
            if (this.ShowingInvalid)
            {
                this.gvAll.ActiveFilterString = @"[ClaimStatus] <> 'INVALID' AND [ClaimStatus] <> '' AND [ClaimStatus] IS NOT NULL";
            }
            else
            {
                this.gvAll.ActiveFilterString = "";
            }

            this.ShowingInvalid = !this.ShowingInvalid;
        }

        private void btnGoToLinkedRecordx_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            var gv = (GridView)((GridControl)((BaseEdit)sender).Parent).MainView;
            var linkedRecordGuid = (Guid?)gv.GetFocusedRowCellValue("LinkedToMedicareHistoryGuid") ?? Guid.Empty;
            // Switches to the All tab first, because the search below runs only over gvAll.
            this.TabbedControlGroup1.SelectedTabPage = this.lcgAll;
            // int.MinValue marks "not found"; if no row matches, focus and selection are left
            // unchanged. With RowCount 0 the loop bound is -1 and the loop body never runs.
            var recordIndex = int.MinValue;
            int loopTo = checked(this.gvAll.RowCount - 1);
            for (int rowIndex = 0; rowIndex <= loopTo; rowIndex = checked(rowIndex + 1))
            {
                // Uses the loop index as a row handle and compares each row's
                // MedicareClaimHistoryGUID with the linked GUID, stopping at the first match.
                if (!ReferenceEquals(RuntimeHelpers.GetObjectValue(this.gvAll.GetRow(rowIndex)), null) && ((object)((DevExpress.Xpo.ViewRecord)this.gvAll.GetRow(rowIndex))["MedicareClaimHistoryGUID"]).Equals(linkedRecordGuid))
                {
                    recordIndex = rowIndex;
                    break;
                }
            }

            if (recordIndex != int.MinValue)
            {
                this.gvAll.FocusedRowHandle = recordIndex;
                this.gvAll.SelectRow(recordIndex);
            }
        }

        private void gvAll_RowStyle(object sender, RowStyleEventArgs e)
        {
            var gv = (GridView)sender;
            // Only a row that is both selected and focused is drawn in red. HighPriority lets this
            // colour override other appearance settings.
            if (gv.IsRowSelected(e.RowHandle) & gv.FocusedRowHandle == e.RowHandle)
            {
                e.Appearance.ForeColor = Color.Red;
                e.HighPriority = true;
            }
        }

        private void ddNotesx_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            // Only the editor's second button (index 1) opens the note editor. It edits the
            // focused row of the current tab's grid, and data is reloaded only if the dialog
            // returns OK.
            if (e.Button.Index == 1)
            {
                var gv = this.GetSelectedGridView();
                var frm = new MedicareClaimReportNoteEdit(RuntimeHelpers.GetObjectValue(gv.GetFocusedRow()));

                if (frm.ShowDialog() == DialogResult.OK)
                {
                    this.GetData();
                }
            }
        }
    }

}

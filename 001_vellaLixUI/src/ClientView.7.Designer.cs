using System;
using System.Collections.Generic;
using System.Windows.Forms;
using DevExpress.XtraReports.UI;
using Microsoft.VisualBasic;

namespace vellaLix.UI
{
    public partial class ClientView
    {

        internal void PrintClientDetails()
        {
            new ClientDetailsOutput(ClientGUID).ShowPreviewDialog();
        }

        private void btnRefreshDocs_Click(object sender, EventArgs e)
        {
            LoadContacts();
        }

        private void gvClientResources_CustomRowCellEdit(object sender, DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs e)
        {
            var gridView = (DevExpress.XtraGrid.Views.Grid.GridView)sender;
            if (e.Column.Name == "colViewResource" && gridView.IsNewItemRow(e.RowHandle))
            {
                //No repository item resource needed for the new item row
                e.RepositoryItem = repoDisabledViewBE;
            }
            if (e.Column.Name == "colDeleteResource" && gridView.IsNewItemRow(e.RowHandle))
            {
                //No repository item resource needed for the new item row
                e.RepositoryItem = repoDisabledDeleteBE;
            }
        }

        private void gvTasks_InitNewRow(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
        {
            var gridView = (DevExpress.XtraGrid.Views.Grid.GridView)sender;
            gridView.SetRowCellValue(gridView.FocusedRowHandle, colClientGUIDTask, ClientGUID);
            gridView.SetRowCellValue(gridView.FocusedRowHandle, colCompleted, false);
        }

        private void RefreshPractitionersComboList(DevExpress.Xpo.XPCollection<vellaLix.Data.Users> xpc)
        {
            repoUsersCCBE.DataSource = xpc;
            repoUsersCCBE.ValueMember = "UserID";
            repoUsersCCBE.DisplayMember = "UserFirstLastName";
        }

        private void RefreshTaskTemplates(DevExpress.Xpo.XPCollection<vellaLix.Data.TaskTemplate> xpc)
        {
            colTaskTemplateGUID.FieldName = "TaskTemplate!";
            repoTaskTemplateLUE.ValueMember = "This";
            repoTaskTemplateLUE.DisplayMember = "Name";
            repoTaskTemplateLUE.DataSource = xpc;
            repoTaskTemplateLUE.NullText = string.Empty;
            repoTaskTemplateLUE.Columns.Clear();
            repoTaskTemplateLUE.Columns.Add(new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Task List"));
            repoTaskTemplateLUE.Columns.Add(new DevExpress.XtraEditors.Controls.LookUpColumnInfo("FileName", "FileName", 5, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default));

            repoTaskTemplateLUE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;

            // Don't display the column heading bar at the top of the LookupEdit control window
            repoTaskTemplateLUE.ShowHeader = false;

            // Don't show the footer at the bottom of the lookuped control window
            repoTaskTemplateLUE.ShowFooter = false;

            // Display only 14 rows truncating the rest in the lookuped control window
            repoTaskTemplateLUE.DropDownRows = 14;
            repoTaskTemplateLUE.AllowNullInput = DevExpress.Utils.DefaultBoolean.True;
        }

        public DevExpress.Xpo.XPCollection<vellaLix.Data.TaskTemplate> TaskTemplateLookUpList
        {
            set
            {
                _taskTemplateList = value;
                if (value is null)
                {
                    RefreshTaskTemplates(null);
                }
                else
                {
                    RefreshTaskTemplates(_taskTemplateList);
                }
            }
        }

        private void DeleteTask()
        {
            var gridView = gvTasks;
            if (gridView.SelectedRowsCount > 0 && (MainForm.PermittedToRun(4040)))
            {
                //First confirm the removal
                DialogResult result;
                if (gridView.SelectedRowsCount == 1)
                {
                    result = DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to delete this Task?", "Deletion confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question);
                }
                else
                {
                    result = DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to delete these Tasks?", "Deletion confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question);
                }
                if (result == DialogResult.Yes)
                {
                    var selRow = gridView;
                    var selectedTasks = new List<vellaLix.Data.Task>();
                    {
                        var withBlock = selRow;
                        // Add each commtemplate selected for deletion (but don't delete them yet)
                        for (int i = 0, loopTo = withBlock.SelectedRowsCount - 1; i <= loopTo; i++)
                            selectedTasks.Add((vellaLix.Data.Task)withBlock.GetRow(withBlock.GetSelectedRows()[i]));
                        withBlock.BeginSort();
                    }

                    string sDocumentFullName = string.Empty;
                    try
                    {
                        Cursor.Current = Cursors.WaitCursor;
                        foreach (var t in selectedTasks)
                        {
                            if (t.FileAttachment is not null)
                            {
                                try // Delete the file associated with the task
                                {
                                    sDocumentFullName = System.IO.Path.Combine(DocumentManagement.GetResourceFolder(ClientGUID, "Local"), System.IO.Path.GetFileName(t.FileAttachment));
                                    My.MyProject.Computer.FileSystem.DeleteFile(sDocumentFullName);
                                }
                                catch (System.IO.FileNotFoundException)
                                {

                                    // Ignore
                                }
                                catch (Exception exFile)
                                {

                                    Cursor.Current = Cursors.Default;
                                    DevExpress.XtraEditors.XtraMessageBox.Show(exFile.Message + " - Cancelling", "Clinic Desk - error removing file", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                    return;
                                }

                                try // Delete the file if Online Mode
                                {
                                    if (CalteBex.Config.getIsNetworkVersion() && My.MyApplication.Online)
                                    {
                                        string sServerFileToDelete = My.MyApplication.MPS.RemoteDocumentPath;
                                        if (!Information.IsDBNull(sServerFileToDelete) && !string.IsNullOrEmpty(sServerFileToDelete))
                                        {

                                            // Re-Construct the network storage path of the document to delete.
                                            // Resources are stored in Documents/Client_GUID/Resources
                                            if (!sServerFileToDelete.ToLower().EndsWith("documents" + @"\" + _clientGUID + @"\" + "resources"))
                                            {
                                                if (sServerFileToDelete.EndsWith(@"\"))
                                                    sServerFileToDelete += "Documents" + @"\" + _clientGUID + @"\" + "Resources";
                                                else
                                                    sServerFileToDelete += @"\" + "Documents" + @"\" + _clientGUID + @"\" + "Resources";
                                            }

                                            sServerFileToDelete = System.IO.Path.Combine(sServerFileToDelete, System.IO.Path.GetFileName(t.FileAttachment));

                                            // Confirm that the network document dir is different than the local otherwise they are the same 
                                            // if online mode is activated while the app is open - prevents locking
                                            if (sServerFileToDelete.ToLower() != sDocumentFullName.ToLower())
                                                My.MyProject.Computer.FileSystem.DeleteFile(sServerFileToDelete);
                                        }
                                    }
                                }
                                catch (Exception)
                                {
                                }
                            }

                            t.Delete();
                        }
                    }
                    finally
                    {
                        selRow.EndSort();
                        Cursor.Current = Cursors.Default;
                    }
                }
            }
        }

        private void repoViewBE_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            int gridRowHandle = gvTasks.FocusedRowHandle;
            if (gridRowHandle >= 0)
            {
                object objVal = gvTasks.GetRowCellValue(gridRowHandle, colTaskGUID);
                System.Guid currTaskGUID;
                if (objVal is not null)
                {
                    currTaskGUID = (System.Guid)objVal;
                }
                else
                {
                    currTaskGUID = default;
                }

                NewTaskView frm = new NewTaskView(currTaskGUID);
                frm.ShowDialog();
                
                presenter.ReloadLookups();
                //Task template may have been deleted, so we'll reload.
                //Otherwise, everything is still valid.
            }
        }

        private void repoDeleteBE_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            DeleteTask();
        }

        private void repoTaskTemplateLUE_EditValueChanged(object sender, EventArgs e)
        {
            var lueGridLookUpEdit = sender as DevExpress.XtraEditors.LookUpEdit;
            if (lueGridLookUpEdit.EditValue is not null)
            {
                gvTasks.SetFocusedRowCellValue(colFileAttachment, ((vellaLix.Data.TaskTemplate)lueGridLookUpEdit.EditValue).FileName);
                gvTasks.SetFocusedRowCellValue(colMessage, ((vellaLix.Data.TaskTemplate)lueGridLookUpEdit.EditValue).DefaultMessage);
                ((vellaLix.Data.Task)gvTasks.GetFocusedRow()).TaskTemplate = (vellaLix.Data.TaskTemplate)lueGridLookUpEdit.EditValue;
                ((vellaLix.Data.Task)gvTasks.GetFocusedRow()).DateDue = DateTime.Today.AddDays(((vellaLix.Data.Task)gvTasks.GetFocusedRow()).TaskTemplate.DefaultDelay);
            }
        }

        private void gvClientResources_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                DeleteTask();
            }
        }

        private void gvTasks_RowStyle(object sender, DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs e)
        {
            var view = (DevExpress.XtraGrid.Views.Grid.GridView)sender;
            if (e.RowHandle >= 0)
            {
                object valTaskTemplateGUID = view.GetRowCellValue(e.RowHandle, colTaskTemplateGUID);
                if (valTaskTemplateGUID is vellaLix.Data.TaskTemplate && !Information.IsNothing(valTaskTemplateGUID))
                {
                    valTaskTemplateGUID = ((vellaLix.Data.TaskTemplate)valTaskTemplateGUID).TaskTemplateGUID;
                }

                int rowHandle = repoTaskTemplateLUE.GetDataSourceRowIndex("TaskTemplateGUID", valTaskTemplateGUID);
                if (rowHandle >= 0)
                {
                    object valColour = repoTaskTemplateLUE.GetDataSourceValue("Colour", rowHandle);
                    if (valColour is not null)
                    {
                        e.Appearance.BackColor = System.Drawing.Color.FromArgb(Convert.ToInt32(valColour));
                        e.HighPriority = true;
                    }
                }
            }
        }

        private void gvTasks_ValidateRow(object sender, DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs e)
        {
            if (e.Valid)
            {
                var crt = (vellaLix.Data.Task)gvTasks.GetRow(e.RowHandle);
                if (string.IsNullOrEmpty(crt.UserIDs))
                {
                    e.Valid = false;
                    e.ErrorText = "Please select at least 1 User to manage this task.\r\n";
                }
                else
                {
                    e.ErrorText = "";
                    if (!string.IsNullOrEmpty(crt.FileAttachment))
                    {
                        string sFile = System.IO.Path.Combine(DocumentManagement.GetResourceFolder(System.Guid.Empty, "Local"), crt.FileAttachment);
                        // Copy the file to the Local resource store, for easy upload
                        try
                        {
                            // Check if the local dir exists, ifn't create it:
                            if (!System.IO.Directory.Exists(DocumentManagement.GetResourceFolder(ClientGUID, "Local")))
                            {
                                System.IO.Directory.CreateDirectory(DocumentManagement.GetResourceFolder(ClientGUID, "Local"));
                            }

                                string sCopiedDocumentFullName = System.IO.Path.Combine(DocumentManagement.GetResourceFolder(ClientGUID, "Local"), System.IO.Path.GetFileName(sFile));
                            
                                // Check if the file exists:
                                if (!My.MyProject.Computer.FileSystem.FileExists(sCopiedDocumentFullName))
                                {
                                    My.MyProject.Computer.FileSystem.CopyFile(sFile, sCopiedDocumentFullName, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException);
                                }
                        }
                        catch (Exception ex)
                        {
                            e.Valid = false;
                            Cursor.Current = Cursors.Default;
                            DevExpress.XtraEditors.XtraMessageBox.Show("Copy of file to local storage failed" + "\r\n\r\n" + ex.Message, "File copy failed", MessageBoxButtons.OK);
                            return;
                        }
                    }

                    presenter.SaveClient();
                }
            }
        }

        private void lueReferredBy_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                ddReferredByClient.EditValue = DBNull.Value;
                e.Handled = true;
            }
        }

        private void HyperLinkHistoricalHealthIdentifiers_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
        {
            ClientHealthIdentifiersForm NewForm = new ClientHealthIdentifiersForm();
            NewForm.Display(Client);
        }

        private void MedicareNoTextEdit_LostFocus(object sender, EventArgs e)
        {
            ValidateClient(true);
        }

        private void DVANumberTextEdit_LostFocus(object sender, EventArgs e)
        {
            ValidateClient(true);
        }

        private void gvEmail_InitNewRow(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
        {
            gvEmail.SetFocusedRowCellValue(colClientGUID2, ClientGUID);
            gvEmail.RefreshEditor(true);

            // even though we haven't explicitly passed focus, we need to bring focus back onto the grid otherwise the handle hasn't finished creating and generates an error
            int RowHandle = gvEmail.GetRowHandle(0);
            gvEmail.FocusedRowHandle = RowHandle;

            // now reset the focus back to the start of the added row
            RowHandle = gvEmail.GetRowHandle(gvEmail.RowCount - 1);
            gvEmail.FocusedRowHandle = RowHandle;
        }

        private void gvAddress_InitNewRow(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
        {
            gvAddress.SetFocusedRowCellValue(colClientGUID3, ClientGUID);
            gvAddress.RefreshEditor(true);

            // even though we haven't explicitly passed focus, we need to bring focus back onto the grid otherwise the handle hasn't finished creating and generates an error
            int RowHandle = gvAddress.GetRowHandle(0);
            gvAddress.FocusedRowHandle = RowHandle;

            // now reset the focus back to the start of the added row
            RowHandle = gvAddress.GetRowHandle(gvAddress.RowCount - 1);
            gvAddress.FocusedRowHandle = RowHandle;
        }

        private void gvPhone_InitNewRow(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
        {
            gvPhone.SetFocusedRowCellValue(colClientGUID1, ClientGUID);
            gvPhone.RefreshEditor(true);

            // even though we haven't explicitly passed focus, we need to bring focus back onto the grid otherwise the handle hasn't finished creating and generates an error
            int RowHandle = gvPhone.GetRowHandle(0);
            gvPhone.FocusedRowHandle = RowHandle;

            // now reset the focus back to the start of the added row
            RowHandle = gvPhone.GetRowHandle(gvPhone.RowCount - 1);
            gvPhone.FocusedRowHandle = RowHandle;
        }

        private void grdReferral_EmbeddedNavigator_ButtonClick(object sender, DevExpress.XtraEditors.NavigatorButtonClickEventArgs e)
        {
            if (e.Button.ButtonType == DevExpress.XtraEditors.NavigatorButtonType.Remove)
            {
                if (DeleteRecord() == false)
                {
                    e.Handled = true;
                }
            }
        }

        private bool DeleteRecord()
        {
            bool returnValue = false;

            DialogResult Response = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record? This will also remove the link between this Referral and any Appointments referencing it. (Appointments will not be deleted)", "Confirm Delete", MessageBoxButtons.OKCancel, MessageBoxIcon.Question);

            if (Response == DialogResult.OK)
            {
                vellaLix.Data.Referral temporaryReferral = (vellaLix.Data.Referral)gvReferral2.GetRow(gvReferral2.FocusedRowHandle);

                // Remove referral from linked appointments
                presenter.RemoveAppointmentReferralLinks(temporaryReferral.ReferralGUID);

                temporaryReferral.Delete();
                SaveClient(false);  // Save the client, but don't exit Save action.  Used to reload Referrels.
                if (MainForm.ApptBook is not null)
                {
                    MainForm.ApptBook.ReloadAppointmentsDirect();
                }
            }
            else
            {
                returnValue = false;
            }

            return returnValue;
        }

        private void grdEmailAddressPhone_EmbeddedNavigator_ButtonClick(object sender, DevExpress.XtraEditors.NavigatorButtonClickEventArgs e)
        {
            if (e.Button.ButtonType == DevExpress.XtraEditors.NavigatorButtonType.Remove)
            {
                DialogResult Response = DevExpress.XtraEditors.XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel);

                if (Response != DialogResult.OK)
                {
                    e.Handled = true;
                }
            }
        }

        private void ddMaritalStatus_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            if ((e.DisplayValue.ToString() ?? "") != "")
            {
                if (DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", e.DisplayValue), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    var newMaritalStatus = new vellaLix.Data.MaritalStatus(presenter.LookupsUOW);
                    newMaritalStatus.MaritalStatus_ = e.DisplayValue.ToString();
                    MaritalStatusList.Add(newMaritalStatus);
                    presenter.UpdateLookups();
                }

                e.Handled = true;
            }
        }

        private void ddPostcode_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            Interaction.MsgBox("TODO: Show Form here to add new Postcode");
        }

        private void repoTaskTemplateLUE_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            Interaction.MsgBox("TODO: Show Form here to add new Task Template");
        }

        private void grdDocuments_DragEnter(object sender, DragEventArgs e)
        {
            // And then propagate the files from window explorer , if there are such
            if (e.Data.GetDataPresent(DataFormats.FileDrop))
                e.Effect = DragDropEffects.Copy;
            else
                e.Effect = DragDropEffects.None;
        }

        private void grdContacts_DragEnter(object sender, DragEventArgs e)
        {
            switch (e.Data.GetFormats(false)[0])
            {
                case "RenPrivateSourceFolder":               // This refers to Eudora Email client
                case "Windows Mail Messages":                // This refers to Windows Mail
                case "Windows Live Mail Messages":           // This refers to Windows Live Mail
                case "Outlook Express Messages":             // This refers to Outlook Express 
                    {
                        e.Effect = DragDropEffects.Copy;
                        break;
                    }

                default:
                    {
                        e.Effect = DragDropEffects.None;
                        break;
                    }
            }
        }

        private void gvSegments_InitNewRow(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
        {
            var gridView = (DevExpress.XtraGrid.Views.Grid.GridView)sender;
            gridView.SetRowCellValue(gridView.FocusedRowHandle, colSegmentClient, Client);
        }
        private bool IsSegmentAlreadyExists(vellaLix.Data.Segment theSegment, System.Guid ClientSegmentGUID)
        {
            foreach (var record in Client.Segments)
            {
                if (!record.ClientSegmentGUID.Equals(ClientSegmentGUID))
                {
                    if (record.Segment.SegmentGUID.Equals(theSegment.SegmentGUID))
                    {
                        return true;
                    }
                }
            }
            return false;
        }

        private void repoRemoveSegmentBUE_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            if (DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure to want to remove the Client from this Segment?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) == DialogResult.Yes)
            {
                ((vellaLix.Data.ClientSegment)gvSegments.GetFocusedRow()).Delete();
            }
        }

        private void gvSegments_ShowingEditor(object sender, System.ComponentModel.CancelEventArgs e)
        {
            if (gvSegments.FocusedColumn.Equals(gcolDeleteSegment) && gvSegments.IsNewItemRow(gvSegments.FocusedRowHandle))
            {
                e.Cancel = true;
            }
        }

        private void gvSegments_ValidateRow(object sender, DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs e)
        {
            var view = (DevExpress.XtraGrid.Views.Grid.GridView)sender;

            // the relation column
            var col = view.Columns["Segment"];

            var tempSegment = (vellaLix.Data.Segment)view.GetRowCellValue(view.FocusedRowHandle, colClientSegment);
            var valColClientSegmentGUID = view.GetRowCellValue(view.FocusedRowHandle, colClientSegmentGUID);
            System.Guid tempClientSegmentGUID;
            if (valColClientSegmentGUID is not null)
            {
                tempClientSegmentGUID = (System.Guid)valColClientSegmentGUID;
            }
            else
            {
                tempClientSegmentGUID = default;
            }

            if (IsSegmentAlreadyExists(tempSegment, tempClientSegmentGUID))
            {
                e.Valid = false;
                view.SetColumnError(col, "The Client is already assigned to this Segment.");
            }
        }

        private void ddPractitioner_CustomDisplayText(object sender, DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs e)
        {
            if (Client is not null && Client.ClientAccess is not null)
            {
                string _displayText = "";
                foreach ( vellaLix.Data.ClientAccess record in PermittedUsers)
                {
                    if (record.User is not null)
                    {
                        if (record.PrimaryPractitioner)
                        {
                            if (_displayText.Length == 0)
                            {
                                _displayText = string.Format("<b>{0}</b>, ", record.User.UserFirstLastName);
                            }
                            else
                            {
                                _displayText = string.Format("<b>{0}</b>, {1}, ", record.User.UserFirstLastName, _displayText);
                            }
                        }
                        else
                        {
                            _displayText = _displayText + string.Format("{0}, ", record.User.UserFirstLastName);
                        }
                    }
                }

                if (_displayText.Length > 2)
                {
                    e.DisplayText = _displayText.Substring(0, _displayText.Length - 2);
                }
                else
                {
                    e.DisplayText = "";
                }
            }
        }
    }
}

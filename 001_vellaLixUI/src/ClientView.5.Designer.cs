using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;
using vellaLix.MPPresenter;


namespace vellaLix.UI
{
    public partial class ClientView : DevExpress.XtraEditors.XtraUserControl, IClient, IClientAccess
    {
        private void OpenEditPhoneEmail()
        {
            if (gvContacts.GetFocusedRowCellValue(colContactGUID) != null && presenter.ClientPermissions.Documents != ClientPermissions.ClientDocumentVisibility.ListOnly && presenter.ClientPermissions.Documents != ClientPermissions.ClientDocumentVisibility.NoVisibility)
            {
                // See if Document Field is Blank - Is Phone Call if so --> if has something in it it's a Document

                var Client = (DevExpress.Xpo.XPCollection)gvContacts.GetFocusedRowCellValue("ContactTypes");
                switch (((ContactTypes)Client[0]).ContactTypeID)
                {
                    case 1:
                        {
                            var newPhone = new PhoneCall();
                            newPhone.ClientGUID = ClientGUID;
                            newPhone.PhoneCallGUID = (Guid?)gvContacts.GetFocusedRowCellValue(colContactGuidContacts) ?? default(Guid);
                            newPhone.ClientName = ClientFullName;
                            var pCallNotes = RuntimeHelpers.GetObjectValue(gvContacts.GetFocusedRowCellValue(colContactNotesContacts));
                            if (Information.IsNothing(RuntimeHelpers.GetObjectValue(pCallNotes)))
                            {
                                newPhone.CallNotes = "";
                            }
                            else
                            {
                                newPhone.CallNotes = Conversions.ToString(pCallNotes);
                            }

                            var dlg = new ClientPhoneCallEdit(ref newPhone, false);
                            if (dlg.ShowDialog() == DialogResult.OK)
                            {
                                LoadContacts();
                            }

                            break;
                        }

                    case 2:
                        {
                            if (Information.IsNothing(RuntimeHelpers.GetObjectValue(gvContacts.GetFocusedRowCellValue("DocumentLocation"))))
                            {
                                var newSMS = new PhoneCall();
                                newSMS.ClientGUID = ClientGUID;
                                newSMS.PhoneCallGUID = (Guid?)gvContacts.GetFocusedRowCellValue(colContactGuidContacts) ?? default(Guid);
                                newSMS.ClientName = ClientFullName;
                                var pCallNotes = RuntimeHelpers.GetObjectValue(gvContacts.GetFocusedRowCellValue(colContactNotesContacts));
                                if (Information.IsNothing(RuntimeHelpers.GetObjectValue(pCallNotes)))
                                {
                                    newSMS.CallNotes = "";
                                }
                                else
                                {
                                    newSMS.CallNotes = Conversions.ToString(pCallNotes);
                                }

                                var dlg = new ClientPhoneCallEdit(ref newSMS, true);
                                if (dlg.ShowDialog() == DialogResult.OK)
                                {
                                    LoadContacts();
                                }
                            }
                            else
                            {
                                string fileDestination = Conversions.ToString(gvContacts.GetFocusedRowCellValue("DocumentLocation"));
                                if (fileDestination.EndsWith("msg"))
                                {

                                    // Check that Outlook Messager is Installed
                                    var LicOutlookInstalled = false;
                                    try
                                    {
                                        if (My.MyProject.Computer.Registry.LocalMachine.OpenSubKey(@"Software\Microsoft\Windows\CurrentVersion\App Paths\OUTLOOK.EXE") != null)
                                        {
                                            LicOutlookInstalled = true; // Messenger Installed
                                        }
                                    }
                                    finally
                                    {
                                        My.MyProject.Computer.Registry.CurrentUser.Close();
                                    }

                                    if (LicOutlookInstalled)
                                    {
                                        DocumentManagement.OpenEditDocument(fileDestination, ClientGUID);
                                    }
                                    else
                                    {
                                        XtraMessageBox.Show("Outlook not installed on this computer - cannot open email message", "Outlook not installed", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                    }
                                }
                                else
                                {
                                    DocumentManagement.OpenEditDocument(fileDestination, ClientGUID);
                                }
                            }

                            break;
                        }

                    case 3:
                        {
                            var newSMS = new PhoneCall();
                            newSMS.ClientGUID = ClientGUID;
                            newSMS.PhoneCallGUID = (Guid?)gvContacts.GetFocusedRowCellValue(colContactGuidContacts) ?? default(Guid);
                            newSMS.ClientName = ClientFullName;
                            var pCallNotes = RuntimeHelpers.GetObjectValue(gvContacts.GetFocusedRowCellValue(colContactNotesContacts));
                            if (Information.IsNothing(RuntimeHelpers.GetObjectValue(pCallNotes)))
                            {
                                newSMS.CallNotes = "";
                            }
                            else
                            {
                                newSMS.CallNotes = Conversions.ToString(pCallNotes);
                            }

                            var dlg = new ClientPhoneCallEdit(ref newSMS, true);
                            if (dlg.ShowDialog() == DialogResult.OK)
                            {
                                LoadContacts();
                            }

                            break;
                        }
                }
            }
        }

        private void gvContacts_CustomDrawEmptyForeground(object sender, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs e)
        {
            string emptyMessage = "No Phone calls/Emails/SMS messages recorded for the selected Client\r\n\r\nYou can add a new Phone Call record by clicking the button above,\r\nor you can drag and drop an email from Outlook, Windows Mail or Outlook Express straight into the list here";
            var info = (DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)((DevExpress.XtraGrid.Views.Grid.GridView)sender).GetViewInfo();
            var emptyFont = new Font("Tahoma", 8, FontStyle.Regular);
            var emptyRect = info.ViewRects.EmptyRows;
            e.Graphics.DrawString(emptyMessage, emptyFont, Brushes.Black, emptyRect);
        }

        private void gvContacts_DoubleClick(object sender, EventArgs e)
        {
            OpenEditPhoneEmail();
        }

        private void gvContacts_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                DeleteContact();
            }
        }

        private void DeleteContact()
        {
            if (MainForm.PermittedToRun(4023, false) == false)
                return;


            if (XtraMessageBox.Show("Are you sure you want to delete this Phone Call/SMS record?", "Deletion confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
            {
                var gView = gvContacts;
                var myPhoneCalls = new Contacts[checked(gView.SelectedRowsCount - 1 + 1)];
                {
                    int i = checked(gView.SelectedRowsCount - 1);
                    int loopTo = i;
                    for (i = 0; i <= loopTo; i++)
                    {
                        if (gView.GetSelectedRows()[i] >= 0)
                            myPhoneCalls[i] = (Contacts)gView.GetRow(gView.GetSelectedRows()[i]);
                    }
                }

                gView.BeginSort();
                try
                {
                    foreach (Contacts currentPhoneCall in myPhoneCalls)
                    {

                        // Handle document file deletion

                        if (!string.IsNullOrWhiteSpace(currentPhoneCall.DocumentLocation))
                        {
                            string localFileName = string.Empty;
                            try
                            {
                                localFileName = My.MyApplication.MPS.LocalDocumentFolder + currentPhoneCall.DocumentLocation;
                                My.MyProject.Computer.FileSystem.DeleteFile(localFileName);
                            }
                            catch (System.IO.FileNotFoundException fnEx)
                            {
                                ProjectData.SetProjectError(fnEx);
                                var ex = fnEx;
                                Cursor.Current = Cursors.Default;
                                XtraMessageBox.Show("File not Found on Disk - continuing", "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                Cursor.Current = Cursors.WaitCursor;
                                ProjectData.ClearProjectError();
                            }
                            catch (Exception ex)
                            {
                                ProjectData.SetProjectError(ex);
                                var ex1 = ex;
                                Cursor.Current = Cursors.Default;
                                XtraMessageBox.Show(ex1.Message + " - Cancelling", "Jallevio Allied - Error removing file", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                ProjectData.ClearProjectError();
                                return;
                            }

                            try
                            {
                                if (CalteBex.Config.getIsNetworkVersion())
                                {
                                    string remoteTempFileName = My.MyApplication.MPS.RemoteDocumentPath;
                                    if (!Information.IsDBNull(remoteTempFileName) && Operators.CompareString(remoteTempFileName, string.Empty, false) != 0)
                                    {
                                        remoteTempFileName += currentPhoneCall.DocumentLocation;
                                        if (Operators.CompareString(remoteTempFileName.ToLower(), localFileName.ToLower(), false) != 0) // Don't try to delete using UNC if it's actually Mapped Drive - Prepended by MPS
                                        {
                                            My.MyProject.Computer.FileSystem.DeleteFile(remoteTempFileName);
                                        }
                                    }
                                }
                            }
                            catch (Exception ex)
                            {
                                ProjectData.SetProjectError(ex);
                                var ex1 = ex;
                                Cursor.Current = Cursors.Default;
                                XtraMessageBox.Show(ex1.Message + " - Error removing file from Network Storage", "Jallevio Allied - Error removing file", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                Cursor.Current = Cursors.WaitCursor;
                                ProjectData.ClearProjectError();
                            }
                        }

                        currentPhoneCall.Delete();
                    }
                }
                finally
                {
                    gView.EndSort();
                }

                presenter.SaveContacts();
            }
        }

        private void gvDocuments_CustomDrawEmptyForeground(object sender, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs e)
        {
            string emptyMessage = "No documents recorded For the selected Client\r\n\r\nYou can add a New Document by clicking the button above And browsing To the file, \r\n Or you can drag And drop the file directly into here from Windows";
            var info = (DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)((DevExpress.XtraGrid.Views.Grid.GridView)sender).GetViewInfo();
            var emptyFont = new Font("Tahoma", 8, FontStyle.Regular);
            var emptyRect = info.ViewRects.EmptyRows;
            e.Graphics.DrawString(emptyMessage, emptyFont, Brushes.Black, emptyRect);
        }

        private void gvDocuments_DoubleClick(object sender, EventArgs e)
        {
            if (presenter.ClientPermissions.Documents != ClientPermissions.ClientDocumentVisibility.ListOnly && presenter.ClientPermissions.Documents != ClientPermissions.ClientDocumentVisibility.NoVisibility)
            {
                DocumentManagement.OpenEditDocument(Conversions.ToString(gvDocuments.GetFocusedRowCellValue(colDocumentLocation)), ClientGUID);
            }
        }

        private void gvDocuments_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                DeleteDocument();
            }
        }

        private void DeleteDocument()
        {
            if (MainForm.PermittedToRun(4023, false) == false)
                return;

            if (gvDocuments.SelectedRowsCount == 0)
                return;

            string confirmationMessage;
            if (gvDocuments.SelectedRowsCount == 1)
            {
                confirmationMessage = "Are you sure you want To delete this Document?";
            }
            else
            {
                confirmationMessage = "Are you sure you want To delete these Documents?";
            }

            if (XtraMessageBox.Show(confirmationMessage, "Deletion confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
            {
                var gView = gvDocuments;
                gView.BeginSort();
                string localFileName = string.Empty;
                try
                {
                    Cursor.Current = Cursors.WaitCursor;
                    int i;
                    var loopTo = checked(gView.SelectedRowsCount - 1);
                    for (i = loopTo; i >= 0; i -= 1)
                    {
                        string fileDestination = ((Contacts)gView.GetRow(gView.GetSelectedRows()[i])).DocumentLocation;
                        try
                        {
                            localFileName = My.MyApplication.MPS.LocalDocumentFolder + fileDestination;
                            My.MyProject.Computer.FileSystem.DeleteFile(localFileName);
                        }
                        catch (System.IO.FileNotFoundException fnEx)
                        {
                            ProjectData.SetProjectError(fnEx);
                            var fnFex = fnEx;
                            Cursor.Current = Cursors.Default;
                            XtraMessageBox.Show("File Not Found On Disk - continuing", "Jallevio Allied", MessageBoxButtons.OK, MessageBoxIcon.Information);
                            Cursor.Current = Cursors.WaitCursor;
                            ProjectData.ClearProjectError();
                        }
                        catch (Exception ex)
                        {
                            ProjectData.SetProjectError(ex);
                            var ex1 = ex;
                            Cursor.Current = Cursors.Default;
                            XtraMessageBox.Show(ex1.Message + " - Cancelling", "Jallevio Allied - error removing file", MessageBoxButtons.OK, MessageBoxIcon.Information);
                            ProjectData.ClearProjectError();
                            return;
                        }

                        ((Contacts)gView.GetRow(gView.GetSelectedRows()[i])).Delete();
                    }
                }
                finally
                {
                    gView.EndSort();
                    Cursor.Current = Cursors.Default;
                }

                presenter.SaveContacts();
            }
        }

        private void btnAddImage_Click(object sender, System.EventArgs e)
        {
            var dlg = new ClientImageDialog();
            if (dlg.ShowDialog() == DialogResult.OK)
            {
                string fName = "";
                switch (dlg.UseWebcam)
                {
                    case 0:
                        {
                            var picWebcam = new ClientImageWebcam();
                            if (picWebcam.ShowDialog() == DialogResult.OK)
                            {
                                fName = picWebcam.ImageLocation;
                            }
                            else
                            {
                                fName = string.Empty;
                            }

                            break;
                        }

                    case 1:
                        {
                            using (var openImageDialog = new OpenFileDialog())
                            {
                                openImageDialog.InitialDirectory = My.MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments;
                                openImageDialog.Multiselect = false;
                                openImageDialog.FileName = "";
                                openImageDialog.Filter = "Image files (*.PNG;*.JPG;*.GIF;*.BMP)|*.PNG;*.JPG;*.GIF;*.BMP";
                                openImageDialog.Title = "Please select a file...";
                                openImageDialog.SupportMultiDottedExtensions = false;
                                openImageDialog.ShowReadOnly = false;
                                openImageDialog.ShowHelp = false;

                                if (openImageDialog.ShowDialog() == DialogResult.OK)
                                {
                                    fName = openImageDialog.FileName;
                                }
                                else
                                {
                                    fName = string.Empty;
                                }
                            }

                            break;
                        }

                    case 2:
                        {
                            // Delete existing image - use default

                            PictureEdit1.Image = null; // Remove so that file unlocked for deletion
                            if (!Information.IsNothing(_clientImg))
                            {
                                _clientImg.Dispose();
                            }

                            presenter.DeleteClientImage(My.MyApplication.Online);
                            PictureEdit1.Image = My.Resources.Resources.anonymous;
                            break;
                        }
                }

                if (Operators.CompareString(fName, "", false) != 0)
                {
                    try
                    {
                        PictureEdit1.Image = null;
                        if (!Information.IsNothing(_clientImg))
                        {
                            _clientImg.Dispose();
                        }

                        _clientImg = presenter.SaveClientImage(fName, My.MyApplication.Online);
                        PictureEdit1.Image = _clientImg;
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        var ex1 = ex;
                        MessageBox.Show("Error loading image\r\n" + ex1.Message, "Jallevio Allied Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        ProjectData.ClearProjectError();
                    }
                }
            }
        }

        private void LoadClientImage()
        {
            if (!Information.IsNothing(_clientImg))
            {
                _clientImg.Dispose();
            }

            _clientImg = presenter.LoadClientImage();
            if (Information.IsNothing(_clientImg))
            {
                _clientImg = (System.Drawing.Image)My.Resources.Resources.anonymous.Clone();
            }

            PictureEdit1.Image = _clientImg;
        }

        private void SetNumericFieldsDecimalPlaces()
        {
            foreach (DevExpress.XtraLayout.BaseLayoutItem item in ClientLayout.Items)
            {
                if (item is DevExpress.XtraLayout.LayoutControlItem && ((DevExpress.XtraLayout.LayoutControlItem)item).Control is DevExpress.XtraEditors.SpinEdit) // LayoutControl
                {
                    var spinEditor = (DevExpress.XtraEditors.SpinEdit)((DevExpress.XtraLayout.LayoutControlItem)item).Control;
                    spinEditor.Properties.IsFloatValue = true;
                    spinEditor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
                    spinEditor.Properties.DisplayFormat.FormatString = "#0.00";
                }
            }
        }

        #region Add Dropdown Items Code

        private void ReferralReasonLookup_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            if (e.Button.Index == 1)
            {
                presenter.ReloadLookups();
            }
        }

        private void ReferralReasonLookup_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            if (Operators.CompareString(e.DisplayValue.ToString(), "", false) != 0)
            {
                if (XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", RuntimeHelpers.GetObjectValue(e.DisplayValue)), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    var referral = new ReferralReason(presenter.LookupsUOW);
                    referral.ReferralReason_ = e.DisplayValue.ToString();
                    ReferralReasonList.Add(referral);
                    presenter.UpdateLookups();
                }

                e.Handled = true; // Tell the system we've handled it otherwise errors ensue
            }
        }

        private void ddSupplements_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            if (Operators.CompareString(e.DisplayValue.ToString(), "", false) != 0)
            {
                if (XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", RuntimeHelpers.GetObjectValue(e.DisplayValue)), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    var gpLetterSupplement = new Supplements(presenter.LookupsUOW);
                    gpLetterSupplement.SupplementDescription = e.DisplayValue.ToString();
                    SupplementList.Add(gpLetterSupplement);
                    presenter.UpdateLookups();
                }

                e.Handled = true; // Tell the system we've handled it otherwise errors ensue
            }
        }

        private void ddMedication_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            if ((e.DisplayValue) != null && Operators.CompareString(e.DisplayValue.ToString(), "", false) != 0)
            {
                if (XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", RuntimeHelpers.GetObjectValue(e.DisplayValue)), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    var gpLetterMeds = new Medications(presenter.LookupsUOW);
                    gpLetterMeds.Medication = e.DisplayValue.ToString();
                    MedicationsList.Add(gpLetterMeds);
                    presenter.UpdateLookups();
                }

                e.Handled = true; // Tell the system we've handled it otherwise errors ensue
            }
        }

        private void ddMedicalConditions_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            if (Operators.CompareString(e.DisplayValue.ToString(), "", false) != 0)
            {
                if (XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", RuntimeHelpers.GetObjectValue(e.DisplayValue)), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    var gpMedCondition = new MedicalConditions(presenter.LookupsUOW);
                    gpMedCondition.MedicalConditionDescription = e.DisplayValue.ToString();
                    MedicalConditionList.Add(gpMedCondition);
                    presenter.UpdateLookups();
                }

                e.Handled = true; // Tell the system we've handled it otherwise errors ensue
            }
        }

        private void OccupationGUIDLookUpEdit_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            if (Operators.CompareString(e.DisplayValue.ToString(), "", false) != 0)
            {
                if (XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", RuntimeHelpers.GetObjectValue(e.DisplayValue)), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    var occupation = new Occupations(presenter.LookupsUOW);
                    occupation.Occupation = e.DisplayValue.ToString();
                    OccupationsList.Add(occupation);
                    presenter.UpdateLookups();
                }

                e.Handled = true; // Tell the system we've handled it otherwise errors ensue
            }
        }

        private void PaymentTypeIDLookUpEdit_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            if (Operators.CompareString(e.DisplayValue.ToString(), "", false) != 0)
            {
                if (XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", RuntimeHelpers.GetObjectValue(e.DisplayValue)), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    var PymType = new PaymentTypes(presenter.LookupsUOW);
                    PymType.PaymentType = e.DisplayValue.ToString();
                    PaymentTypeList.Add(PymType);
                    presenter.UpdateLookups();
                }

                e.Handled = true;
            }
        }

        private void EthnicityLookupEdit_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            if (Operators.CompareString(e.DisplayValue.ToString(), "", false) != 0)
            {
                if (XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", RuntimeHelpers.GetObjectValue(e.DisplayValue)), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    var Eth = new Ethnicity(presenter.LookupsUOW);
                    Eth.Ethnicity_ = e.DisplayValue.ToString();
                    EthnicityList.Add(Eth);
                    presenter.UpdateLookups();
                }

                e.Handled = true;
            }
        }

        private void BenefitTypeLookup_ProcessNewValue(object sender, DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs e)
        {
            if (Operators.CompareString(e.DisplayValue.ToString(), "", false) != 0)
            {
                if (XtraMessageBox.Show(string.Format("Do you want to add the value '{0}' to the database?", RuntimeHelpers.GetObjectValue(e.DisplayValue)), "Add value", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    var benefit = new vellaLix.Data.BenefitType(presenter.LookupsUOW);
                    benefit.BenefitType_ = e.DisplayValue.ToString();
                    BenefitTypeList.Add(benefit);
                    presenter.UpdateLookups();
                }

                e.Handled = true; // Tell the system we've handled it otherwise errors ensue
            }
        }

        #endregion
    }
}

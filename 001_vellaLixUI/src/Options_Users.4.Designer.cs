using System.Diagnostics;
using System.Runtime.CompilerServices;
using DevExpress.XtraEditors;

using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;

namespace vellaLix.UI
{
    public partial class Options_Users : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IUsers, vellaLix.MPPresenter.IOptionsBase
    {

        private void btnInstallUserMedicareCert_Click(object sender, EventArgs e)
        {
            var fi = default(System.IO.FileInfo);
            string passcode = null;
            var cert = default(System.Security.Cryptography.X509Certificates.X509Certificate2);
            var dlg = new OpenFileDialog();
            dlg.Title = "Select certificate file";
            dlg.Filter = "Claiming Certificate (*.pfx)|*.pfx";
            if (dlg.ShowDialog() == DialogResult.OK)
            {
                fi = new System.IO.FileInfo(dlg.FileName);
                PasswordDialog pdlg = new PasswordDialog();
                if (pdlg.ShowDialog() == DialogResult.OK)
                {
                    passcode = pdlg.Passcode;
                    try
                    {
                        cert = MPCertificateUtil.InstallCertificate(fi, passcode);  // install it
                                                                                    // store the thumbprint
                        User.UserMedicareCertificateThumbprint = cert.Thumbprint;  // save to the XPO record
                    }
                    catch (System.Security.Cryptography.CryptographicException ex)
                    {
                        var argException = ex;
                        XtraMessageBox.Show("The password entered was incorrect.", "Installation failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    }
                }
                pdlg = null;
            }
            dlg = null;
            // update the label
            SetUserCertLabel();
        }

        private void btnManagePermissions_Click(object sender, EventArgs e)
        {
            var dlg = new PermissionsManagement();

            dlg.ShowDialog();
        }

        private void btnTestConnection_Click(object sender, EventArgs e)
        {
            try
            {
                // make sure the fields on screen have their contents written to the underlying XPO record
                // so that the proper gmail account gets tested
                ApplyChanges();
                // ok, take the credentials and see
                _googleCal = null;
                try
                {
                    _googleCal = new MPGCal.Main(((Data.Users)UsersBindingSource.Current).UserID, vellaLix.UI.My.MyProject.Forms.MainForm, My.MyApplication.logGCal);
                    var tok = _googleCal.GetTokenFromAccessCode();
                    if (!string.IsNullOrEmpty(tok))
                    {
                        btnTestConnection.ImageIndex = 1;
                        btnTestConnection.Text = "5 - Get Access Token (Succeeded)";
                        ((Data.Users)UsersBindingSource.Current).GoogleToken = tok;
                    }
                    else
                    {
                        btnTestConnection.ImageIndex = 0;
                        // Token is Empty only if Encountered issues connecting to Google
                        XtraMessageBox.Show("Error Checking Connection to Google" + "\r\n" + "Please check your login and Access Code", "Connection failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    }
                }
                catch (Exception ex)
                {
                    var argException = ex;
                    My.MyProject.Application.ReportException(argException);
                    XtraMessageBox.Show("Error Checking Credentials - You may need to get a new Access Code", "No Auth Token Found", MessageBoxButtons.OK, MessageBoxIcon.Error);
                }
            }
            catch (Exception ex)
            {
                var argException1 = ex;
                My.MyProject.Application.ReportException(argException1);
                XtraMessageBox.Show(ex.Message, "Error Checking Credentials/Connecting to Google", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private void ceReceiveAppointmentChanges_CheckedChanged(object sender, EventArgs e)
        {
            var ur = ((CheckEdit)sender);
            var rxUser = (Data.Users)UsersBindingSource.Current;
            if (ur.Checked)
            {
                string addr = rxUser.UserEmailAddress;
                if (addr is null || addr == string.Empty)
                {
                    XtraMessageBox.Show("Please make sure that you have provided your e-mail address for this feature to work properly.", "Email Address Required", MessageBoxButtons.OK, MessageBoxIcon.Information);
                    ur.Checked = false;
                }
            }
            rxUser.SendEmailOnAppointmentChanges = ceReceiveAppointmentChanges.Checked;
            rxUser.SendDailyTaskList = ceSendDailyTaskList.Checked;
        }

        private void chkEnableGCalSync_CheckedChanged(object sender, EventArgs e)
        {
            grpGoogleCalSync.Enabled = chkEnableGCalSync.Checked;
        }

        private void chkGoogleInc_EditValueChanged(object sender, EventArgs e)
        {
            int i = 0;
            if (chkIncPhone.Checked)
                i += 1;
            if (chkIncEmail.Checked)
                i += 2;
            if (chkIncConsultType.Checked)
                i += 8;
            if (chkIncReferralQty.Checked)
                i += 16;
            if (chkIncApptNotes.Checked)
                i += 4;
            User.DefaultA4Printer = Conversions.ToString(i);
        }

        private void chkTyroMerchantID_CheckedChanged(object sender, EventArgs e)
        {
            lciUserTyroMerchantID.Enabled = !chkTyroMerchantID.Checked;
        }

        private void chkUseBusinessABN_CheckedChanged(object sender, EventArgs e)
        {
            ABNControlUpdate();
        }

        private void chkUseBusinessBankingInfo_CheckedChanged(object sender, EventArgs e)
        {
            SetBankingInfoAccess();
        }

        private void chkUseBusinessMedicareCertificate_CheckedChanged(object sender, EventArgs e)
        {
            lgrpUserMedicareCertificate.Enabled = !chkUseBusinessMedicareCertificate.Checked;
        }

        private void ddTemplatesEmail_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                ddTemplatesEmail.EditValue = null;
            }
        }

        private void ddTemplatesSMS_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                ddTemplatesSMS.EditValue = null;
            }
        }

        private void gvPractitionerProviders_BeforeLeaveRow(object sender, DevExpress.XtraGrid.Views.Base.RowAllowEventArgs e)
        {
            if (Information.IsDBNull(gvPractitionerProviders.GetFocusedRowCellValue(colHealthFundGUID)))
            {
                XtraMessageBox.Show("Please select a Health Fund before adding a record.\r\n\r\nIf your Provider Numbers are the same for all funds, please select <ALL>.", "Missing information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                e.Allow = false;
            }
        }

        private void gvPractitionerProviders_InitNewRow(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
        {
            gvPractitionerProviders.SetFocusedRowCellValue(colUserID, User.UserID);
        }

        private void lnkGoogle_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
        {
            Process.Start("http://www.clinicsoftware.example/GoogleCalendar");
        }

        private void SetBankingInfoAccess()
        {
            txtUserAccountName.Enabled = !chkUseBusinessBankingInfo.Checked;
            txtUserAccountNumber.Enabled = !chkUseBusinessBankingInfo.Checked;
            txtUserBankBranch.Enabled = !chkUseBusinessBankingInfo.Checked;
            txtUserBSB.Enabled = !chkUseBusinessBankingInfo.Checked;
        }

        private void SetUserCertLabel()

        {
            const bool bSet = true;
            bool bchk = UserMedicareCertExists;
            if (bchk == bSet)
            {
                lblUserCertificateInstalled.Text = "Installed";
                btnCheckCertificate.Enabled = true;
            }
            else
            {
                lblUserCertificateInstalled.Text = "Not Installed";
                btnCheckCertificate.Enabled = false;
            }
        }

        private void UserPasswordTextEdit_TextChanged(object sender, EventArgs e)
        {
            _passwordChanged = true;
        }

        private void UsersBindingSource_AddingNew(object sender, AddingNewEventArgs e)
        {
            // set these fields to some non hashable values, so that they can be re-encrypted
            UserPasswordTextEdit.EditValue = "password";
            ConfirmPasswordTextEdit.EditValue = "password";
            chkEnableGCalSync.Checked = false;
        }

        private void UsersBindingSource_PositionChanged(object sender, EventArgs e)
        {
            try
            {
                if (UsersBindingSource.Position != -1)
                {
                    var oUser = (Data.Users)UsersBindingSource.Current;
                    User = oUser;
                    User.ProviderDetails.DeleteObjectOnRemove = true;
                    _passwordChanged = false;
                    ceReceiveAppointmentChanges.Checked = User.SendEmailOnAppointmentChanges;
                    ceSendDailyTaskList.Checked = User.SendDailyTaskList;
                    grdMultipleProviderIDs.DataSource = User.ProviderDetails;
                    grpGoogleCalSync.Enabled = chkEnableGCalSync.Checked;
                    // process the Integer bits to the appropriate check boxes
                    var intSettings = (CalteBex.Config.GoogleSyncIncludes)Conversions.ToInteger(Interaction.IIf(Information.IsDBNull(User.DefaultA4Printer), 0, User.DefaultA4Printer));
                    chkIncPhone.Checked = ((Enum)intSettings).HasFlag(CalteBex.Config.GoogleSyncIncludes.PatientContactNumbers);
                    chkIncEmail.Checked = ((Enum)intSettings).HasFlag(CalteBex.Config.GoogleSyncIncludes.PatientEmailAddress);
                    chkIncConsultType.Checked = ((Enum)intSettings).HasFlag(CalteBex.Config.GoogleSyncIncludes.PatientType);
                    chkIncReferralQty.Checked = ((Enum)intSettings).HasFlag(CalteBex.Config.GoogleSyncIncludes.PatientReferralQuantity);
                    chkIncApptNotes.Checked = ((Enum)intSettings).HasFlag(CalteBex.Config.GoogleSyncIncludes.AppointmentNotes);
                    btnCheckCalendarID.ImageIndex = -1;
                    btnTestConnection.ImageIndex = -1;
                    SetUserCertLabel();
                    lblCurrentlyEditing.Text = string.Format("Selected User: {0} ({1})", User.UserFirstLastName, User.UserID);
                    if (_user.UserEnabled)
                    {
                        LayoutControlItem62.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
                    }
                    else
                    {
                        LayoutControlItem62.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always;
                    }
                    // add the handler for the checkedchanged - doesn't use the designer
                    chkEnabled.CheckedChanged += chkEnabled_CheckedChanged;
                }
            }
            catch (Exception ex)
            {
                var argException = ex;
                XtraMessageBox.Show(argException.Message, "Error moving to User Record", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private void UsersDataNavigator_ButtonClick(object sender, DevExpress.XtraEditors.NavigatorButtonClickEventArgs e)
        {
            if (e.Button.ButtonType == DevExpress.XtraEditors.NavigatorButtonType.Append)
            {
                var newUser = (Data.Users)UsersBindingSource.AddNew();
                newUser.UserID = UsersPresenter.GetNextUserID();
                UsersBindingSource.ResetCurrentItem();
                e.Handled = true;
            }
            else if (e.Button.ButtonType == NavigatorButtonType.First | e.Button.ButtonType == NavigatorButtonType.Prev | e.Button.ButtonType == NavigatorButtonType.Next | e.Button.ButtonType == NavigatorButtonType.Last)
            {
                // remove the handler
                chkEnabled.CheckedChanged -= chkEnabled_CheckedChanged;
            }
        }

        private void UsersView_Load(object sender, EventArgs e)
        {
            if (!(DesignMode | _designMode))
            {
                if (!Data.PermissionsManager.HasPermission(5000))
                {
                    // disable the management controls for everyone who has less than sys admin
                    lgrpPermissions.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
                    lblCurrentlyEditing.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
                }

                // attach the update event  
                chkIncApptNotes.EditValueChanged += chkGoogleInc_EditValueChanged;
                chkIncConsultType.EditValueChanged += chkGoogleInc_EditValueChanged;
                chkIncEmail.EditValueChanged += chkGoogleInc_EditValueChanged;
                chkIncPhone.EditValueChanged += chkGoogleInc_EditValueChanged;
                chkIncReferralQty.EditValueChanged += chkGoogleInc_EditValueChanged;
                SetUserCertLabel();
                _isLoaded = true;
            }
        }

        private bool UserMedicareCertExists
        {
            get
            {
                return MPCertificateUtil.HasCertificate(User.UserMedicareCertificateThumbprint);
            }
        }

        internal bool ApplyChanges()
        {
            // commit anything
            if (_UsersPresenter is object)
            {
                UsersBindingSource.EndEdit();
                // adding a try catch because the control might not be present
                // on the form, due to permissions
                // bool properties to not handle null well, so deactivate that gui element
                // now, otherwise it throws an exception when you move. Doing it in the
                // setter for the user doesn't work
                try
                {
                    _user.SendEmailOnAppointmentChanges = ceReceiveAppointmentChanges.Checked;
                }
                catch (Exception ex)
                {
                    var argException = ex;
                    ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).HideNewWaitDialog();
                    XtraMessageBox.Show(argException.Message, "Error saving User Appt Change Notification update", MessageBoxButtons.OK, MessageBoxIcon.Error);
                }
                try
                {
                    _user.SendDailyTaskList = ceSendDailyTaskList.Checked;
                }
                catch (Exception ex)
                {
                    var argException1 = ex;
                    ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).HideNewWaitDialog();
                    XtraMessageBox.Show(argException1.Message, "Error saving User Daily Task list Notification update", MessageBoxButtons.OK, MessageBoxIcon.Error);
                }
                // check that there are no System Ids that have a length of 0, or they will fail the update
                // check the Provider Details as well, as they will fail the Health fund check


                if (string.IsNullOrEmpty(_user.UserHealthProviderID))
                    _user.UserHealthProviderID = null;

                var bAllField = false;
                var bLocationField = false;
                foreach (vellaLix.Data.ProviderDetails pd in _user.ProviderDetails)
                {
                    if (pd.HealthFundGUID == System.Guid.Empty)
                        bAllField = true;
                    if (pd.Location is null)
                        bLocationField = true;
                }
                if (bAllField)
                {
                    // there's at least one provider detail with no health fund
                    // can't go any further
                    ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).HideNewWaitDialog();
                    XtraMessageBox.Show("Please select a Health Fund before saving a record.\r\n\r\nIf your Provider Numbers are the same for all funds, please select <ALL>.", "Missing information", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return false;
                }

                // same for locations
                if (bLocationField)
                {
                    // there's at least one provider detail with no location
                    // can't go any further
                    ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).HideNewWaitDialog();
                    XtraMessageBox.Show("Please select a Location before saving a record.", "Missing information", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return false;
                }

                // check that at least one SysAdmin exists in the UserList, if there is more than one user for the Practice
                // only perform this check if the user has permission for this screen - that is, an admin who can change other user's roles
                if (UserList.Count > 1 && Data.PermissionsManager.HasPermission(5000))
                {
                    bool bSysAdmin = false;
                    foreach (Data.Users user in UserList)
                    {
                        if (user.RoleID.Equals(4) && user.UserEnabled)
                        {
                            bSysAdmin = true;
                            break;
                        }
                    }
                    if (!bSysAdmin)
                    {
                        // there's no system admin, can't continue
                        ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).HideNewWaitDialog();
                        XtraMessageBox.Show("Each Practice must have at least 1 enabled System Administrator.\r\nPlease set a User to the System Administrator Role and also enabled before proceeding.", "System Admin check", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        return false;
                    }
                }

                // all users have providerdetails, save them, which saves this one too
                gvPractitionerProviders.PostEditor(); // finish edit
                                                      // pass the job onto the presenter
                UsersPresenter.Save(true);
                // handle the non-XPO saved settings
                SaveSettings();
                // update the config store
                My.MyProject.Application.UpdateUsers(false);
                // refresh the lists of lookups in the main form for other controls that refer to them
                My.MyProject.Forms.MainForm.ReloadLookups();
            }

            // return back to the caller
            return true;
        }

        bool vellaLix.MPPresenter.IOptionsBase.ApplyChanges()
        {
            // this is needed after refactoring everything into a separate DLL
            // see
            // http://stackoverflow.com/questions/15667032/vb-net-c-sharp-interface-with-private-member
            // for a description of the problem
            return ApplyChanges();
        }

        private void RoleIDLookupEdit_EditValueChanging(object sender, DevExpress.XtraEditors.Controls.ChangingEventArgs e)
        {
            if (XtraMessageBox.Show("Changing a Users Role will update the Users access to Client records." + "\r\n" + "Do you wish to continue?", "*WARNING*", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) != DialogResult.OK)
            {
                // user chose cancel
                e.Cancel = true;
            }
            else
            {
                // first, show what will be updated                
                var helper = new Data.ClientAccessHelper();
                Data.ClientAccess access = null;
                var results = helper.SetDefaultClientAccessPermissions(Conversions.ToInteger(e.NewValue), true, false, User, ref access);
                string message = string.Format("User ID - User Name - Demographics - History - Consultations - Documents{0}", "\r\n");
                foreach (var r in results)
                    message += string.Format("{0} - {1} - {2} - {3} - {4} - {5}{6}", r.UserID, r.UserName, r.Demographics, r.History, r.Consultations, r.Documents, "\r\n");
                message += "\r\nApply these changes?\r\nYes to apply, No to abort.";
                if (XtraMessageBox.Show(message, "Preview - Records to be updated", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    // do the update for real
                    access = null;
                    results = helper.SetDefaultClientAccessPermissions(Conversions.ToInteger(e.NewValue), false, false, User, ref access);
                    message = string.Format("User ID - User Name - Demographics - History - Consultations - Documents{0}", "\r\n");
                    foreach (var r in results)
                        message += string.Format("{0} - {1} - {2} - {3} - {4} - {5}{6}", r.UserID, r.UserName, r.Demographics, r.History, r.Consultations, r.Documents, "\r\n");
                    XtraMessageBox.Show(message, "Records updated");
                }
                else
                {
                    e.Cancel = true;
                }
            }
        }

        public void LoadSettings()
        {
        }

        public void SaveSettings()
        {
        }

        public DevExpress.Xpo.XPCollection<Data.Templates> EmailTemplateList
        {
            set
            {
                var ddTemplateEditor = ddTemplatesEmail.Properties;
                ddTemplateEditor.DataSource = value;
                ddTemplateEditor.DisplayMember = "TemplateName";
                ddTemplateEditor.ValueMember = "TemplateID";
            }
        }

        public DevExpress.Xpo.XPCollection<Data.HealthFund> HealthFundList
        {
            set
            {
                var hfEditor = HealthFundLookupEdit;
                hfEditor.DataSource = value;
                hfEditor.DisplayMember = "HealthFund_";
                hfEditor.ValueMember = "HealthFundGUID";
            }
        }

        public DevExpress.Xpo.XPCollection<Data.Locations> LocationsList
        {
            set
            {
                var locEditor = LocationLookupEdit;
                locEditor.DataSource = value;
                locEditor.DisplayMember = "Location";
                locEditor.ValueMember = "LocationID";
            }
        }

        public DevExpress.Xpo.XPCollection<Data.MedicareAuthGroup> MedicareAuthGroupList
        {
            set
            {
                var authEditor = AuthGroupLookUpEdit;
                authEditor.DataSource = value;
                authEditor.ValueMember = "AuthGroupId";
            }
        }

        public DevExpress.Xpo.XPCollection<Data.Role> RoleList
        {
            get
            {
                return _UsersPresenter.RoleList();
            }
            set
            {
                var ddRole = RoleIDLookupEdit.Properties;
                ddRole.DataSource = value;
                ddRole.ShowHeader = false;
            }
        }

        public DevExpress.Xpo.XPCollection<Data.Templates> SMSConfirmationTemplateList
        {
            set
            {
                var ddTemplateEditor = ddTemplatesSMSConfirmation.Properties;
                ddTemplateEditor.DataSource = value;
                ddTemplateEditor.DisplayMember = "TemplateName";
                ddTemplateEditor.ValueMember = "TemplateID";
            }
        }

        public DevExpress.Xpo.XPCollection<Data.Templates> SMSTemplateList
        {
            set
            {
                var ddTemplateEditor = ddTemplatesSMS.Properties;
                ddTemplateEditor.DataSource = value;
                ddTemplateEditor.DisplayMember = "TemplateName";
                ddTemplateEditor.ValueMember = "TemplateID";
            }
        }

        public DevExpress.Xpo.XPCollection<Data.Titles> TitleList
        {
            get
            {
                return _UsersPresenter.TitleList();
            }
            set
            {
                var ddTitle = UserTitleGUIDLookUpEdit.Properties;
                ddTitle.DataSource = value;
                ddTitle.DisplayMember = "Title";
                ddTitle.ValueMember = "TitleGUID";
            }
        }

        public Data.Users User
        {
            get
            {
                return _user;
            }
            set
            {
                _user = value;
            }
        }
    }
}

/*
 * Binds the new-client form's lookup editors to the XPO collections a presenter assigns through
 * its write-only list properties. Typing a last name asks the presenter for possible matches, and
 * double-clicking a match closes the form and opens that client in the main window. The layout
 * methods keep the lcMain layout in XML files under userDir, with Resetlayout used as the fallback
 * whenever the saved file is missing or unreadable. The practitioner drop-down lists the client's
 * permitted users with the primary practitioner in bold, and its button opens a client access
 * dialog after making sure some permitted user is primary.
 */
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using vellaLix.MPPresenter;
using vellaLix.Data;

namespace vellaLix.UI
{
    public partial class ClientNew : XtraForm, IClientNew, vellaLix.MPPresenter.IClientAccess
    {
        /// <summary>
        /// Setting this binds the third-party biller lookup. The same field name fn is used both as
        /// the editor's display member and as its single column, so the two always agree.
        /// </summary>
        public DevExpress.Xpo.XPCollection<Data.Client> ThirdPartyList
        {
            set
            {
                var lookupEdit = ThirdPartyBillLookupEdit;
                var properties = lookupEdit.Properties;

                // Only a value of exactly true picks the last-first name property, and any other
                // value falls back to first-last.
                string fn = (My.MyApplication.MPS.ClientNameLastFirst == true ? Data.Client.Fields.ClientLastFirstName.PropertyName : Data.Client.Fields.ClientFirstLastName.PropertyName).ToString();

                EditorHelper.InitLookUpEdit(ThirdPartyBillLookupEdit, fn, "This", string.Empty);

                properties.DataSource = value;


                // Columns are cleared before being added, so assigning the list again rebuilds one
                // column rather than appending another.
                properties.Columns.Clear();
                properties.Columns.Add(new LookUpColumnInfo(fn, 100, "Biller"));

            }
        }

        /// <summary>
        /// Binds the suburb lookup with three columns. The Postcode objects must expose Suburb,
        /// Postcode_ and StateText properties for these columns to show values.
        /// </summary>
        public DevExpress.Xpo.XPCollection<Postcode> PostalCodeList
        {
            set
            {
                EditorHelper.InitLookUpEdit(lueSuburb, "Suburb", "This", string.Empty);

                lueSuburb.Properties.DataSource = value;

                lueSuburb.Properties.Columns.Clear();
                lueSuburb.Properties.Columns.Add(new LookUpColumnInfo("Suburb", 100, "Suburb"));
                lueSuburb.Properties.Columns.Add(new LookUpColumnInfo("Postcode_", 50, "Postal Code"));
                lueSuburb.Properties.Columns.Add(new LookUpColumnInfo("StateText", 100, "State/Region"));
            }
        }

        public DevExpress.Xpo.XPCollection<MaritalStatus> MaritalStatusList
        {
            set
            {

                // Each list setter below follows the same order: initialise the editor with a
                // display member and "This", assign the data source, then rebuild the columns.
                EditorHelper.InitLookUpEdit(lueMaritalStatus, "MaritalStatus_", "This", string.Empty);

                lueMaritalStatus.Properties.DataSource = value;

                lueMaritalStatus.Properties.Columns.Clear();
                lueMaritalStatus.Properties.Columns.Add(new LookUpColumnInfo("MaritalStatus_", 100, "Marital Status"));

            }
        }

        public DevExpress.Xpo.XPCollection<Titles> ClientTitleList
        {
            set
            {
                EditorHelper.InitLookUpEdit(lueTitle, "Title", "This", string.Empty);

                lueTitle.Properties.DataSource = value;
                lueTitle.Properties.Columns.Clear();
                lueTitle.Properties.Columns.Add(new LookUpColumnInfo("Title", 100, "Title"));
            }
        }

        public DevExpress.Xpo.XPCollection<Occupations> OccupationList
        {
            set
            {
                EditorHelper.InitLookUpEdit(lueOccupation, "Occupation", "This", string.Empty);

                lueOccupation.Properties.DataSource = value;

                lueOccupation.Properties.Columns.Clear();
                lueOccupation.Properties.Columns.Add(new LookUpColumnInfo("Occupation", 100, "Occupation"));
            }
        }

        public DevExpress.Xpo.XPCollection<Ethnicity> EthnicityList
        {
            set
            {
                EditorHelper.InitLookUpEdit(lueEthnicity, "Ethnicity_", "This", string.Empty);

                lueEthnicity.Properties.DataSource = value;
                lueEthnicity.Properties.Columns.Clear();
                lueEthnicity.Properties.Columns.Add(new LookUpColumnInfo("Ethnicity_", 100, "Ethnicity"));

            }
        }

        public DevExpress.Xpo.XPCollection<HealthFund> HealthFundList
        {
            set
            {
                EditorHelper.InitLookUpEdit(lueHealthFund, "HealthFund_", "This", string.Empty);
                lueHealthFund.Properties.DataSource = value;
                lueHealthFund.Properties.Columns.Clear();
                lueHealthFund.Properties.Columns.Add(new LookUpColumnInfo("HealthFund_", 100, "Health Fund"));

            }
        }

        public DevExpress.Xpo.XPCollection<PaymentTypes> PreferredPaymentTypeList
        {
            set
            {
                EditorHelper.InitLookUpEdit(luePaymentType, "PaymentType", "This", string.Empty);

                luePaymentType.Properties.DataSource = value;
                luePaymentType.Properties.Columns.Clear();
                luePaymentType.Properties.Columns.Add(new LookUpColumnInfo("PaymentType", 100, "Payment Type"));
            }
        }

        /// <summary>
        /// Falls back lazily to the application-wide practitioner list whenever no list has been
        /// assigned. Assigning null makes the next read fetch the application list again.
        /// </summary>
        public DevExpress.Xpo.XPCollection<Users> PractitionerList
        {
            get
            {
                if (_practitionerList == null)
                {
                    _practitionerList = My.MyApplication.PractitionerList;

                }
                return _practitionerList;
            }
            set
            {
                _practitionerList = value;
            }
        }

        /// <summary>
        /// Unlike the other list setters, this one also keeps the collection in _phoneTypes, so the
        /// getter returns the last assigned list.
        /// </summary>
        public DevExpress.Xpo.XPCollection<PhoneType> PhoneTypes
        {
            get { return _phoneTypes; }
            set
            {
                _phoneTypes = value;
                EditorHelper.InitLookUpEdit(PhoneTypeIDLookUpEdit, "PhoneType_", "This", string.Empty);

                PhoneTypeIDLookUpEdit.Properties.DataSource = value;

                PhoneTypeIDLookUpEdit.Properties.Columns.Clear();
                PhoneTypeIDLookUpEdit.Properties.Columns.Add(new LookUpColumnInfo("PhoneType_", 100, "Phone Type"));
            }
        }

        /// <summary>
        /// Runs on every change to the last name, so the presenter is queried once per edit. Any
        /// exception is caught and reported with the typed text only, without the exception
        /// details.
        /// </summary>
        private void LastNameTextEdit_EditValueChanged(object sender, System.EventArgs e)
        {
            try
            {
                presenter.GetMatches(LastNameTextEdit.Text);
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show("Error querying database for match on \"" + LastNameTextEdit.Text + "\"", "Matching Name - query error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error);
            }
        }

        /// <summary>
        /// The bound DataTable must contain a ClientGUID column holding Guid values and a
        /// ClientName column, because these are used as the value and display members.
        /// </summary>
        public System.Data.DataTable PossibleMatchesList
        {
            set
            {
                var listBox = lstPossibleMatches;
                listBox.DataSource = value;
                listBox.ValueMember = "ClientGUID";
                listBox.DisplayMember = "ClientName";
            }
        }

        /// <summary>
        /// Reads through to the application-wide lists on every access, with no local copy kept.
        /// </summary>
        public DevExpress.Xpo.XPCollection<Users> ActiveUserList
        {
            get { return My.MyApplication.ActiveUserList; }
        }

        public DevExpress.Xpo.XPCollection<Users> DisabledUserList
        {
            get { return My.MyApplication.DisabledUserList; }
        }


        /// <summary>
        /// Stored on the ClientAccess control rather than on this form, so the display text and
        /// popup sizing below read the same collection.
        /// </summary>
        public DevExpress.Xpo.XPCollection<Data.ClientAccess> PermittedUsers
        {
            get { return ClientAccess.PermittedUsers; }
            set { ClientAccess.PermittedUsers = value; }
        }

        /// <summary>
        /// Plain backing-field property, with nothing bound or refreshed when it is set.
        /// </summary>
        public DevExpress.Xpo.XPCollection<Data.ClientAccess> NotPermittedUsers
        {
            get
            {
                return this._NotPermittedUsers;
            }
            set
            {
                this._NotPermittedUsers = value;
            }
        }

        /// <summary>
        /// Opens the double-clicked match. If the selected item has no value, Guid.Empty is passed
        /// on.
        /// </summary>
        private void lstPossibleMatches_DoubleClick(object sender, EventArgs e)
        {
            Guid clientGUID;
            int rowHandle = lstPossibleMatches.SelectedIndex;

            object itemValue = lstPossibleMatches.GetItemValue(rowHandle);
            clientGUID = itemValue == null ? default(Guid) : (Guid)itemValue;
            // The form is closed before the client is opened. This requires a form named MainForm
            // to be open, because the lookup result is cast and used directly.
            this.Close();

            var mainForm = (MainForm)My.MyProject.Application.OpenForms["MainForm"];
            mainForm.GetClientView(clientGUID, false);

        }

        private void luePostalCode_EditValueChanged(object sender, EventArgs e)
        {
            Postcode pc = (Postcode)((LookUpEdit)sender).EditValue;

        }

        #region Layout

        /// <summary>
        /// Opens the layout control's customization window. The ShowCustomization and
        /// HideCustomization handlers take a timestamped backup when it opens and save the current
        /// layout when it closes.
        /// </summary>
        private void CustomizeLayout()
        {
            lcMain.ShowCustomizationForm();
        }

        /// <summary>
        /// Deletes the user's current layout, then restores the saved default XML if that file
        /// exists, or the control's built-in default otherwise. It saves the result as the current
        /// layout file, so the next LoadLayout finds a file to read.
        /// </summary>
        void Resetlayout()
        {
            ClientLayoutHelper.DeleteCurrentNewClientLayout();

            var strDefaultLayoutPath = ClientLayoutHelper.GetDefaultNewClientLayoutFile();

            if (System.IO.File.Exists(strDefaultLayoutPath))
            {
                lcMain.RestoreLayoutFromXml(strDefaultLayoutPath);
            }
            else
            {
                lcMain.RestoreDefaultLayout();
            }
            SaveLayout(false);
        }

        /// <summary>
        /// Restores the saved layout. An empty path or a missing file both lead to Resetlayout.
        /// </summary>
        internal void LoadLayout()
        {
            try
            {
                if (ClientLayoutHelper.GetNewClientLayoutFile() != string.Empty)
                {
                    if (My.MyProject.Computer.FileSystem.FileExists(ClientLayoutHelper.GetNewClientLayoutFile()))
                    {
                        lcMain.RestoreLayoutFromXml(ClientLayoutHelper.GetNewClientLayoutFile());
                    }
                    else
                    {
                        Resetlayout();
                    }
                }
                else
                {
                    Resetlayout();
                }
            }
            catch (System.Xml.XmlException ex)
            {
                XtraMessageBox.Show("Error loading Client layout." + "\r\n" + "Layout will be renamed to ClientLayout.xml.old and a new file created", "Error loading layout", MessageBoxButtons.OK, MessageBoxIcon.Warning);

                if (My.MyProject.Computer.FileSystem.FileExists(ClientLayoutHelper.GetNewClientLayoutFile()))
                {
                    My.MyProject.Computer.FileSystem.CopyFile(ClientLayoutHelper.GetNewClientLayoutFile(), ClientLayoutHelper.GetNewClientLayoutFile() + ".old", true);
                }

                Resetlayout();
            }
            // Enforces a minimum size after any restore. If either dimension is too small, both
            // are set, so a 1200x500 form becomes 945x600 and its width shrinks.
            if (base.Size.Width < 945 || base.Size.Height < 600)
            {
                base.Size = new System.Drawing.Size(945, 600);
            }
        }

        /// <summary>
        /// Saves the layout either to the current layout file or, when BackupCopyOnly is true, to a
        /// separate backup file. Creating the directory happens outside the try, so a failure there
        /// reaches the caller, while failures while writing are caught and discarded.
        /// </summary>
        internal void SaveLayout(bool BackupCopyOnly)
        {
            if (!My.MyProject.Computer.FileSystem.DirectoryExists(userDir))
            {
                My.MyProject.Computer.FileSystem.CreateDirectory(userDir);
            }

            try
            {
                string strLayoutFile;

                if (BackupCopyOnly == true)
                {
                    // The 14-digit timestamp runs from year to second, so backups taken in
                    // different seconds get distinct names, and two taken within the same second
                    // share one name.
                    strLayoutFile = string.Format("{0}\\NewClientLayout_Backup_{1}.xml", userDir, DateTime.Now.ToString("yyyyMMddHHmmss"));
                }
                else
                {
                    strLayoutFile = ClientLayoutHelper.GetNewClientLayoutFile();
                }

                lcMain.SaveLayoutToXml(strLayoutFile);
            }
            catch (Exception ex)
            {
            }
        }

        /// <summary>
        /// Writes the current arrangement to the default layout file, which Resetlayout restores
        /// from later. The directory and error handling match SaveLayout.
        /// </summary>
        internal void SaveDefaultLayout()
        {
            if (!My.MyProject.Computer.FileSystem.DirectoryExists(userDir))
            {
                My.MyProject.Computer.FileSystem.CreateDirectory(userDir);
            }

            try
            {
                string strLayoutFile;

                strLayoutFile = ClientLayoutHelper.GetDefaultNewClientLayoutFile();

                lcMain.SaveLayoutToXml(strLayoutFile);
            }
            catch (Exception ex)
            {
            }
        }

        /// <summary>
        /// The confirmation is shown from finally, so it appears whether or not Resetlayout
        /// completed.
        /// </summary>
        private void bbiResetlayout_ItemClick(System.Object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            try
            {
                Resetlayout();
            }
            catch (Exception ex)
            {
            }
            finally
            {
                XtraMessageBox.Show("Layout successfully restored to default settings.", "Reset Layout", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }

        }

        private void ddbLayout_Click(System.Object sender, System.EventArgs e)
        {
            CustomizeLayout();
        }

        /// <summary>
        /// Like the reset handler, this shows its message from finally, regardless of whether the
        /// save succeeded.
        /// </summary>
        private void bbiSaveLayout_ItemClick(System.Object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            try
            {
                SaveLayout(false);
            }
            catch (Exception ex)
            {
            }
            finally
            {
                XtraMessageBox.Show("Layout successfully saved.", "Save Layout", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }

        private void bbiSaveAsDefaultLayout_ItemClick(System.Object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            try
            {
                SaveDefaultLayout();
            }
            catch (Exception ex)
            {
            }
            finally
            {
                XtraMessageBox.Show("Default layout successfully saved.", "Save Layout", MessageBoxButtons.OK, MessageBoxIcon.Information);

            }

        }

        #endregion




        /// <summary>
        /// Lets a new referral be created for the current client and acts only once _client is set.
        /// On OK, the new referral is added to the editor's data source and then selected, so the
        /// data source must be an XPCollection of Referral.
        /// </summary>
        private void ddReferral_Properties_ButtonClick(System.Object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {

            if (_client != null)
            {
                using (NewReferralForm frmReferral = new NewReferralForm(_client, false))
                {

                    frmReferral.ShowDialog(this);
                    if (frmReferral.DialogResult == DialogResult.OK)
                    {
                        var referralEdit = ddReferral;
                        var referralProperties = referralEdit.Properties;
                        ((DevExpress.Xpo.XPCollection<Referral>)referralProperties.DataSource).Add(frmReferral.Referral);
                        referralEdit.EditValue = frmReferral.Referral;
                    }
                }
            }
        }

        /// <summary>
        /// Delete closes any open popup and clears the selection, leaving the referral empty.
        /// </summary>
        private void ddReferral_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
            {
                ((LookUpEdit)sender).CancelPopup();
                ((LookUpEdit)sender).EditValue = null;
            }
        }

        /// <summary>
        /// Together with the handler below, this means opening the customization window keeps a
        /// timestamped backup and closing it saves the edited layout as current.
        /// </summary>
        private void lcMain_HideCustomization(object sender, EventArgs e)
        {
            SaveLayout(false);
        }

        private void lcMain_ShowCustomization(object sender, EventArgs e)
        {
            SaveLayout(true);
        }

        /// <summary>
        /// Postal codes are requested from the presenter only while the suburb editor has no data
        /// source, so the list is not fetched on every entry.
        /// </summary>
        private void lueSuburb_Enter(object sender, EventArgs e)
        {
            if (((LookUpEdit)sender).Properties.DataSource == null)
            {
                presenter.LoadPostalCodeList();
            }
        }


        /// <summary>
        /// Builds the practitioner display text from PermittedUsers, skipping entries without a
        /// user and wrapping the primary practitioner in bold tags. If _client or its ClientAccess
        /// is null, the editor's own text is left unchanged.
        /// </summary>
        private void ddPractitionerList_CustomDisplayText(object sender, DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs e)
        {
            if (_client != null && _client.ClientAccess != null)
            {
                string nameList = "";
                foreach (Data.ClientAccess access in this.PermittedUsers)
                {
                    if (access.User != null)
                    {
                        if (access.PrimaryPractitioner)
                        {
                            nameList += string.Format("<b>{0}</b>, ", access.User.UserFirstLastName);
                        }
                        else
                        {
                            nameList += string.Format("{0}, ", access.User.UserFirstLastName);
                        }

                    }
                }

                // Each name adds a trailing ", ", so the last two characters are cut. For example,
                // "<b>Ann Lee</b>, Bo Chan, " becomes "<b>Ann Lee</b>, Bo Chan", and a list with
                // no names shows empty text.
                if (nameList.Length > 2)
                {
                    e.DisplayText = nameList.Substring(0, nameList.Length - 2);
                }
                else
                {
                    e.DisplayText = "";
                }
            }
        }


        /// <summary>
        /// Only the button at index 1 opens the client access dialog for this client's GUID.
        /// </summary>
        private void ddPractitionerList_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {

            if (e.Button.Index == 1)
            {
                try
                {
                    ClientAccessView clientAccessView = new ClientAccessView(this.ClientGUID);
                    clientAccessView.StartPosition = FormStartPosition.CenterParent;

                    //Check that there is at least one primary for each client
                    var primaryPractitioner = false;
                    foreach (var o in clientAccessView.PermittedUsers)
                    {
                        if (o.PrimaryPractitioner == true)
                        {
                            primaryPractitioner = true;
                        }
                    }

                    //make the only practitioner primary, otherwise the current user if they hold a practitioner role
                    if (primaryPractitioner == false)
                    {
                        // When no permitted user is primary, one is chosen before the dialog
                        // opens. If the application has exactly one practitioner, that
                        // practitioner's entry is marked. Otherwise the current user's entry is
                        // marked if their role is Practitioner, Specialist or GeneralPractitioner.
                        // Each entry's User is dereferenced here, so entries must have one.
                        foreach (var o in clientAccessView.PermittedUsers)
                        {
                            var pl = My.MyApplication.PractitionerList;
                            if (pl.Count == 1)
                            {
                                //if only one practitioner - this should by default be primary
                                if (pl[0].UserID == o.User.UserID)
                                {
                                    o.PrimaryPractitioner = true;
                                }
                            }
                            else
                            {
                                // The non-short-circuit & and | operators evaluate every
                                // comparison. The result is the same as with && and ||, because
                                // all the operands are plain comparisons.
                                if (o.User.UserID == PermissionsManager.CurrentUser.UserID & (o.User.RoleID == (int)Data.PermissionsManager.Role.Practitioner | o.User.RoleID == (int)Data.PermissionsManager.Role.Specialist | o.User.RoleID == (int)Data.PermissionsManager.Role.GeneralPractitioner))
                                {
                                    o.PrimaryPractitioner = true;
                                }
                            }

                        }
                    }

                    // After OK, the access data is reloaded through presenterClientAccess and the
                    // editor is refreshed, so the display text is rebuilt from the updated list.
                    if (clientAccessView.ShowDialog() == DialogResult.OK)
                    {
                        presenterClientAccess.LoadData(false);
                        ddPractitionerList.Refresh();
                    }

                }
                catch (Exception ex)
                {

                    // Any failure while preparing or showing the dialog is reported with its
                    // message and stack trace.
                    XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error settings ClientAccess Records");
                }


            }

        }

        public void ProcessNotPermitted()
        {
        }

        /// <summary>
        /// Sizes the popup to fit the permitted rows, using one minimum row height per user plus
        /// the header height and 40 pixels. For example, with 3 users, 20-pixel rows and a 25-pixel
        /// header, the height is 20*3 + 25 + 40 = 125, and the width follows the permitted-users
        /// grid.
        /// </summary>
        private void ddPractitionerList_QueryPopUp(object sender, System.ComponentModel.CancelEventArgs e)
        {
            DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo vi = (DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)ClientAccess.gvPermitted.GetViewInfo();
            int height = vi.MinRowHeight * this.PermittedUsers.Count + vi.ColumnRowHeight + 40;
            ddPractitionerList.Properties.PopupFormSize = new System.Drawing.Size(ClientAccess.grdPermitted.Width, height);
        }

        private void lcMain_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
        {

        }
    }
}

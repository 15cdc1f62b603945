/*
 * Loads a client record into the view under a database record lock, and holds the lock queries,
 * the override prompt, the display tinting and the pre-save validation that loading relies on.
 * LoadClient saves the current record first. Unless MPS.ComputerSyncs is set, it then releases
 * this user's lock on the previous client, checks the new client's lock, offers an override for a
 * lock dated today or later, and writes a new lock before asking the presenter to load.
 * IsClientLocked fills the Locked* fields that ClientLockOverride and the date check then read, so
 * it must run before them. After the load, appointments are filtered, controls are enabled by
 * permission, and name fields are tinted by deceased and case-closed state.
 */
using vellaLix.MPPresenter;
using System;
using System.Windows.Forms;
using DevExpress.Data.Filtering;
using DevExpress.Xpo;
using System.Collections.Generic;
using System.Linq;
using DevExpress.XtraEditors.FilterEditor;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraEditors;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;

namespace vellaLix.UI
{
    public partial class ClientView : DevExpress.XtraEditors.XtraUserControl, IClient, IClientAccess
    {
        /// <summary>
        /// Holds the data view returned by ClientPresenter.GetConsultationItems, which is bound as
        /// the data source of the consultation type lookup; each call to GetConsultationItems
        /// replaces it.
        /// </summary>
        private XPDataView dpConsultationItems;

        #region Client Methods

        /// <summary>
        /// Returns false when the current record can't be saved, when the user declines a lock
        /// override, when the presenter leaves Client null, or when a general error hits the final
        /// setup. It returns true on success, and also when an ObjectDisposedException occurs
        /// during the presenter load or the final setup.
        /// </summary>
        public bool LoadClient(Guid MyClientID)
        {
            bool LoadClient;

            try
            {
                // The record already shown is saved before switching, and a false result stops the
                // load. An ObjectDisposedException here is ignored, and any other exception is
                // shown while loading carries on.
                if (!SaveClient(false, true))
                {
                    LoadClient = false;
                    return LoadClient;
                }
            }
            catch (ObjectDisposedException ex)
            {
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error loading Client Details - 1", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }

            try
            {
                // When MPS.ComputerSyncs is set, no lock is read, released or written for either
                // client.
                if (!vellaLix.UI.My.MyApplication.MPS.ComputerSyncs)
                {
                    // Client still holds the previous record at this point. Its lock is released
                    // only if this user owns it, so another user's lock on it is left in place.
                    if (this.Client != null)
                    {
                        if (IsClientLockedByMe(ClientGUID))
                        {
                            SetClientRecordLock(ClientGUID, ClientRecordLock.Unlock);
                        }
                    }

                    //check whether the client is already locked
                    if (IsClientLocked(MyClientID))
                    {
                        //if the lock is today then give option to override (e.g. used when app crashed)
                        // if the lock is a day (or more) old then it's invalid and we can just override it without a prompt
                        if (DateTime.Compare(this.LockedAtDateTime.Date, DateAndTime.Today.Date) >= 0)
                        {
                            // IsClientLocked has just filled LockedAtDateTime. A lock dated today
                            // or later needs an explicit override, while an older lock falls
                            // through and is overwritten without a prompt. For example, a lock
                            // from yesterday afternoon compares below today, so it gives no
                            // prompt.
                            if (!ClientLockOverride(MyClientID))
                            {
                                // Declining the override returns before any lock is written, and
                                // the previous client's lock may already have been released above.
                                LoadClient = false;
                                return LoadClient;
                            }
                        }
                    }
                    //as far as we know now, the client isn't locked, so lock down this client for editing
                    SetClientRecordLock(MyClientID, ClientRecordLock.Lock);
                }
            }
            catch (ObjectDisposedException ex) { }

            try
            {
                // The wait dialog shown here is hidden in the finally block, on every exit from
                // this try, including the early returns.
                vellaLix.UI.My.MyProject.Forms.MainForm.ShowNewWaitDialog("Loading Client Details...");

                // Client is cleared before the presenter call, so the null test below shows
                // whether the presenter actually set a record for the GUID just stored in
                // ClientGUID.
                this.Client = null;
                this.ClientGUID = MyClientID;

                try
                {
                    presenter.LoadClient(ClientGUID);
                    if (Client == null)
                    {
                        LoadClient = false;
                        return LoadClient;
                    }
                    

                    // A new access presenter is built for each loaded client, after Client is
                    // known to be set.
                    presenterClientAccess = new ClientAccessPresenter(this, false);
                }
                catch (ObjectDisposedException ex)
                {
                    // A disposed object during the presenter load ends the method with true and
                    // skips the rest of the setup.
                    LoadClient = true;
                    return LoadClient;
                }
                catch (Exception ex)
                {
                    // Other exceptions are shown, and the setup below still runs with whatever
                    // state the presenter left.
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error loading Client Details - 2", MessageBoxButtons.OK, MessageBoxIcon.Error);
                }

                // For Shared or TeamOnly consultation visibility, the appointments list is limited
                // to the current user's appointments. For example, a CurrentUserID of 42 gives the
                // criteria "PractitionerID = 42". The cast assumes the binding list is an
                // XPCollection<Appointments>, and a failure goes to the outer general catch.
                if (presenter.ConsultationVisibility == ClientPermissions.ClientConsultationVisibility.Shared  ||
                    presenter.ConsultationVisibility == ClientPermissions.ClientConsultationVisibility.TeamOnly)
                {
                    string SearchString = "PractitionerID = " + CurrentUserID.ToString();
                    ((XPCollection<Appointments>)AppointmentsBindingSource.List).Filter = CriteriaOperator.Parse(SearchString);
                }


                UpdateTaskCount();

                LoadClientLayoutBasedOnPermissions();

                // Can the user move a client from one practitioner to another?
                this.ddPractitioner.Enabled = presenter.CanEditClientPractitioner;
                // The editor's second button follows the same permission as the editor itself.
                ddPractitioner.Properties.Buttons[1].Enabled = presenter.CanEditClientPractitioner;
                ddPractitioner.Refresh(); // make the "change button" disappear if there isn't an editable practitioner on the record - e.g. interstate referral
                this.ddGender.Refresh();


                // CheckInactive reads DeceasedCheckEdit for the loaded record. The case-closed
                // tint applies only to living clients under practice type 5 or 12, and it replaces
                // the colors CheckInactive set.
                this.CheckInactive();
                if (Client.Deceased == false)
                {
                    if (vellaLix.UI.My.MyApplication.MPS.PracticeType == 5
                        || vellaLix.UI.My.MyApplication.MPS.PracticeType == 12)
                    {
                        this.CheckCaseClosed();
                    }
                }

                // Reminder edits are not tracked across clients; the flag starts clear for each
                // load.
                this.RemindersHaveChanged = false;

                // When images are turned off, the anonymous resource replaces any image left from
                // the previous client.
                if (vellaLix.UI.My.MyApplication.MPS.ShowClientImages)
                    this.LoadClientImage();
                else
                    this.PictureEdit1.Image = vellaLix.UI.My.Resources.Resources.anonymous; // no images so use anonymous symbol

                // Verification button images are cleared so that results from the previous
                // client's checks don't carry over.
                this.btnMedicareVerify.Image = null;

                this.btnDVAVerify.Image = null;

                // No appointment is selected after a switch, so LoadAppointment below runs with an
                // empty AppointmentGUID and a null lookup value.
                this.AppointmentGUID = Guid.Empty;


                // Format rules 0 to 2 of the appointment grid are re-anchored to today on every
                // load. Rule 0 uses midnight, rule 1 uses midnight to 23:59:59, and rule 2 uses
                // 23:59:59, so a view left open past midnight gets new boundaries on the next
                // load. The indices assume the grid defines at least three value rules.
                this.AppointmentLookUpEdit.EditValue = null;
                ((FormatConditionRuleValue)this.gvAppointmentList.FormatRules[0].Rule).Value1 = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, DateAndTime.Today.Day, 0 , 0 , 0);
                ((FormatConditionRuleValue)this.gvAppointmentList.FormatRules[1].Rule).Value1 = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, DateAndTime.Today.Day, 0, 0, 0);
                ((FormatConditionRuleValue)this.gvAppointmentList.FormatRules[1].Rule).Value2 = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, DateAndTime.Today.Day, 23, 59, 59);
                ((FormatConditionRuleValue)this.gvAppointmentList.FormatRules[2].Rule).Value1 = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, DateAndTime.Today.Day, 23, 59, 59);
                

                this.LoadAppointment();

          

                LoadClient = true;
            }
            catch (ObjectDisposedException ex)
            {
                // As with the presenter load, a disposed object still counts as a successful load.
                LoadClient = true;
            }
            catch (Exception ex)
            {
                // Any other failure is shown with its stack trace and reported as a failed load.
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error loading Client Details", MessageBoxButtons.OK, MessageBoxIcon.Error);
                LoadClient = false;
            }
            finally
            {
                vellaLix.UI.My.MyProject.Forms.MainForm.HideNewWaitDialog();
            }

            return LoadClient;
        }

        /// <summary>
        /// Pushes the client's current health identifier and its number and record status into
        /// hiLookup, or clears hiLookup when there is none. The historical identifiers layout item
        /// is shown only when at least one historical identifier exists. Client must be non-null.
        /// </summary>
        private void LoadHealthIdentifier()
        {
            ClientHealthIdentifier HI = null;

            hiLookup.ClientGuid = Client.ClientGUID;
            HI = Client.CurrentHealthIdentifier();

            if (HI != null)
            {
                hiLookup.SetHealthIdentifier(HI.HealthIdentifier, HI.NumberStatus, HI.RecordStatus);
            }
            else
            {
                hiLookup.ClearHealthIdentifier();
            }

            if (Client.HistoricalHealthIdentifiers().Count > 0)
            {
                LayoutControlHistoricalHealthIdentifiers.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always;
            }
            else
            {
                LayoutControlHistoricalHealthIdentifiers.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
            }
        }

        /// <summary>
        /// Rebinds the consultation type lookup to fresh items, keyed by ItemGUID and showing
        /// ItemDescription.
        /// </summary>
        public void GetConsultationItems()
        {
            dpConsultationItems = ClientPresenter.GetConsultationItems();
            var consultationTypeProperties = grdConsultationType.Properties;
            consultationTypeProperties.DataSource = dpConsultationItems;
            consultationTypeProperties.ValueMember = "ItemGUID";
            consultationTypeProperties.DisplayMember = "ItemDescription";
        }

       

        /// <summary>
        /// Returns true only when the client row has a non-null, non-zero Locked value and
        /// LockedByUserID equals the current user. An empty GUID returns false without a query.
        /// Because of the inner join with Users, a LockedByUserID that matches no user yields no
        /// row, which also gives false.
        /// </summary>
        internal bool IsClientLockedByMe(Guid ClientGUID)
        {
            bool IsClientLockedByMe;
            Guid GuidCanBeEmpty = Guid.Empty;
            if (GuidCanBeEmpty.Equals(ClientGUID))
            {
                return false;
            }

            // The lock methods share the cmd field, and each one replaces it with a fresh command
            // from CalteBex.Config.getDBCommand.
            cmd = CalteBex.Config.getDBCommand();
            try
            {
                cmd.CommandText = string.Format("SELECT Client.Locked, Client.LockedByUserID, Client.LockedDateTime, Client.FirstName + ' ' + Client.LastName AS ClientName, Users.UserFirstName + ' ' + Users.UserLastName AS UserName FROM Client  INNER JOIN Users ON Client.LockedByUserID = Users.UserID WHERE ClientGUID = '{0}'", ClientGUID);

                // The connection is closed in the finally block on every path, including the early
                // returns.
                cmd.Connection.Open();
                System.Data.IDataReader dr = cmd.ExecuteReader();

                // Columns follow the SELECT order: 0 Locked, 1 LockedByUserID, 2 LockedDateTime, 3
                // client name, 4 user name.
                if (dr.Read())
                {
                    //if no lock or locked by someone else
                    if (dr.IsDBNull(0) || Conversions.ToInteger(dr[0]) == 0 || Conversions.ToInteger(dr[1]) != vellaLix.UI.My.MyApplication.CurrentUser.UserID)
                    {
                        dr.Close();
                        IsClientLockedByMe = false;
                        return IsClientLockedByMe;
                    }

                    dr.Close();
                    IsClientLockedByMe = true;
                    return IsClientLockedByMe;
                }
                else
                {
                    IsClientLockedByMe = false;
                }
            }
            finally
            {
                cmd.Connection.Close();
            }
            return IsClientLockedByMe;
        }

        /// <summary>
        /// Mirrors IsClientLockedByMe: it returns true only when the row is locked by a different
        /// user. An empty GUID returns false before the Locked* fields are touched.
        /// </summary>
        private bool IsClientLocked(Guid MyClientID)
        {
            bool IsClientLocked;
            Guid GuidCanBeEmpty = Guid.Empty;
            if (GuidCanBeEmpty.Equals(MyClientID))
                //Get empty GUID if client GUID is not saved
                return false;
            // The four Locked* fields are reset first so that values from an earlier check can't
            // carry over to a client that turns out unlocked.
            LockedByUsername = "";
            LockedAtDateTime = DateTime.MinValue;
            LockedClientName = "";
            LockedByUserID = -1;
            cmd = CalteBex.Config.getDBCommand();
            try
            {
                cmd.CommandText = string.Format("SELECT Client.Locked, Client.LockedByUserID, Client.LockedDateTime, Client.FirstName + ' ' + Client.LastName AS ClientName, Users.UserFirstName + ' ' + Users.UserLastName AS UserName FROM Client  INNER JOIN Users ON Client.LockedByUserID = Users.UserID WHERE ClientGUID = '{0}'", MyClientID);
                cmd.Connection.Open();
                System.Data.IDataReader dr = cmd.ExecuteReader();

                if (dr.Read())
                {
                    //if no lock or locked by the current user
                    if (dr.IsDBNull(0) || Conversions.ToInteger(dr[0]) == 0 || Conversions.ToInteger(dr[1]) == vellaLix.UI.My.MyApplication.CurrentUser.UserID)
                    {
                        dr.Close();
                        IsClientLocked = false;
                        return IsClientLocked;
                    }
                    // These fields feed the override prompt, the popup recipient and LoadClient's
                    // lock-date comparison.
                    LockedByUsername = Conversions.ToString(dr[4]);
                    LockedAtDateTime = Conversions.ToDate(dr[2]);
                    LockedClientName = Conversions.ToString(dr[3]);
                    LockedByUserID = Conversions.ToInteger(dr[1]);
                    
                    IsClientLocked = true;
                    return IsClientLocked;
                }
                else
                {
                    IsClientLocked = false;
                }
            }
            finally
            {
                cmd.Connection.Close();
            }
            return IsClientLocked;
        }

        /// <summary>
        /// Shows two OK/Cancel warnings, both with Cancel as the default button. Only two OKs in a
        /// row take the lock, notify the previous holder and return true, and any Cancel returns
        /// false without writing.
        /// </summary>
        private bool ClientLockOverride(Guid MyClientID)
        {
            bool ClientLockOverride;
            string message = string.Format("{0} is currently locked by the following user{1}User: {2}{1}Date/Time Locked: {3}", LockedClientName, "\r\n", LockedByUsername, LockedAtDateTime);
            var override1 = DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("{0}{1}{1}If you proceed, {2} will be unable to save any unsaved changes to this record.{1}Click OK to proceed or Cancel to stop the loading of this record", message, "\r\n", LockedByUsername), "Client record locked", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2);

            if (override1 == DialogResult.OK)

            {
                var override2 = DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("Please confirm that you wish to proceed by clicking OK.{0}This will invalidate any unsaved changes to this record on {1}'s computer", "\r\n", LockedByUsername), "FINAL CONFIRMATION", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2);
                if (override2 == DialogResult.OK)
                {
                    // Taking the lock writes the current user into LockedByUserID, so the previous
                    // holder's IsClientLockedByMe now returns false and they won't release this
                    // new lock.
                    SetClientRecordLock(MyClientID, ClientRecordLock.Lock);
                    var popUpMessage = string.Format("Warning - {0}: {1} has opened the Client Record for {2}", DateAndTime.Now.ToString(), vellaLix.UI.My.MyApplication.CurrentUser.UserFirstLastName, LockedClientName);
                    // The popup is addressed with the previous lock holder's user ID, and the
                    // message carries the current time and the opener's name.
                    vellaLix.UI.My.MyProject.Forms.MainForm.SendPopup(LockedByUserID, LockedByUserID, popUpMessage);

                    ClientLockOverride = true;
                }
                else
                {
                    ClientLockOverride = false;
                }
            }
            else
            {
                ClientLockOverride = false;
            }
            return ClientLockOverride;
        }

        public void ProcessNotPermitted()
        {
        }

       

        #endregion

        #region Record Lock Methods

        /// <summary>
        /// Writes the integer value of LockOrUnlock into Locked. Both lock and unlock stamp the
        /// current user and the current time, formatted as yyyyMMdd HH:mm:ss. An empty GUID does
        /// nothing.
        /// </summary>
        internal void SetClientRecordLock(Guid myClientID, ClientRecordLock LockOrUnlock)
        {
            Guid GuidCanBeEmpty = Guid.Empty;
            if (GuidCanBeEmpty.Equals(myClientID))
                return;
            //Check for empty client guid
            cmd = CalteBex.Config.getDBCommand();
            System.Data.IDbCommand cmdDBCommandWrapper = cmd;
            try
            {
                //Open DB connection
                if (cmdDBCommandWrapper.Connection.State != System.Data.ConnectionState.Open)
                {
                    // The connection is opened only if it is not already open.
                    cmdDBCommandWrapper.Connection.Open();
                }

                cmdDBCommandWrapper.CommandText = string.Format("UPDATE Client SET Locked = {0}, LockedByUserID = {1}, LockedDateTime = '{2}' WHERE ClientGUID = '{3}'", (int)LockOrUnlock, vellaLix.UI.My.MyApplication.CurrentUser.UserID, Microsoft.VisualBasic.Strings.Format(DateTime.Now, "yyyyMMdd HH:mm:ss"), myClientID);
                cmdDBCommandWrapper.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                // Errors are shown and swallowed, so callers carry on as though the lock had been
                // written.
                Microsoft.VisualBasic.Interaction.MsgBox(ex.Message, Microsoft.VisualBasic.MsgBoxStyle.OkOnly, "SetClientRecordLock");
            }
            finally
            {
                cmdDBCommandWrapper.Connection.Close();
            }
            cmdDBCommandWrapper = null;
        }

        #endregion

        #region Display Related Methods

        /// <summary>
        /// Ensures the control is enabled, clears the appointment selection with a placeholder
        /// text, enables the appointments tab, and then disables every tab page of
        /// grpConsultationLayout.
        /// </summary>
        private void DisableConsulationTabControl()
        {

            // Make sure its enabled
            if (!this.Enabled)
            {
                this.Enabled = true;
            }

            this.AppointmentLookUpEdit.Properties.NullText = "<No Appointment Selected>";
            this.AppointmentLookUpEdit.EditValue = null;
            this.tbpAppointments.Enabled = true;
            var tabPages = grpConsultationLayout.TabPages;
            var loopTo = tabPages.Count - 1;
            // Indices run from 0 to Count - 1, so with no pages loopTo is -1 and the loop body
            // never runs.
            for (int J = 0; J <= loopTo; J++)
                grpConsultationLayout.TabPages[J].Enabled = false;
        }

        /// <summary>
        /// A checked DeceasedCheckEdit paints the name and title editors red with white text.
        /// Otherwise those editors and the ClientLayout background go back to their default colors.
        /// </summary>
        private void CheckInactive()
        {
            if (this.DeceasedCheckEdit.Checked)
            {

                // Make all the fields red and white
                this.FirstNameTextEdit.BackColor = System.Drawing.Color.Red;
                this.LastNameTextEdit.BackColor = System.Drawing.Color.Red;
                this.FirstNameTextEdit.ForeColor = System.Drawing.Color.White;
                this.LastNameTextEdit.ForeColor = System.Drawing.Color.White;
                this.ClientTitleGUIDLookUpEdit.BackColor = System.Drawing.Color.Red;
                this.ClientTitleGUIDLookUpEdit.ForeColor = System.Drawing.Color.White;

            }
            else
            {
                // Make all the fields white and no color

                this.FirstNameTextEdit.BackColor = default;
                this.LastNameTextEdit.BackColor = default;
                this.FirstNameTextEdit.ForeColor = default;
                this.LastNameTextEdit.ForeColor = default;
                this.ClientLayout.BackColor = default;
                this.ClientTitleGUIDLookUpEdit.BackColor = default;
                this.ClientTitleGUIDLookUpEdit.ForeColor = default;
            }
        }

        /// <summary>
        /// Looks up the check editor by the name ClientCustomCheck1CheckEdit in
        /// ClientLayout.Controls. If no control has that name, the indexer returns null and reading
        /// Checked throws, which LoadClient's general catch reports.
        /// </summary>
        private void CheckCaseClosed()
        {
            // Check for the "Case Closed"

            if ( ((CheckEdit)ClientLayout.Controls["ClientCustomCheck1CheckEdit"]).Checked)

            {
                // Make all the fields High Red and White
                this.FirstNameTextEdit.BackColor = System.Drawing.Color.OrangeRed;
                this.LastNameTextEdit.BackColor = System.Drawing.Color.OrangeRed;
                this.FirstNameTextEdit.ForeColor = System.Drawing.Color.White;
                this.LastNameTextEdit.ForeColor = System.Drawing.Color.White;
                this.ClientTitleGUIDLookUpEdit.BackColor = System.Drawing.Color.OrangeRed;
                this.ClientTitleGUIDLookUpEdit.ForeColor = System.Drawing.Color.White;
            }
            else
            {
                // Make all the fields white and no color
                this.FirstNameTextEdit.BackColor = default;
                this.LastNameTextEdit.BackColor = default;
                this.FirstNameTextEdit.ForeColor = default;
                this.LastNameTextEdit.ForeColor = default;
                this.ClientLayout.BackColor = default;
                this.ClientTitleGUIDLookUpEdit.BackColor = default;
                this.ClientTitleGUIDLookUpEdit.ForeColor = default;
            }
        }

        #endregion


        #region Validation

        /// <summary>
        /// Clears earlier errors, runs the Medicare number, Medicare reference and DVA checks
        /// through HIServiceFormHelper, and then checks hiLookup. Field errors don't return early,
        /// so an unverified identifier can still prompt after they are reported.
        /// </summary>
        public bool ValidateClient(bool isSilent = true)
        {
            bool ValidateClient = true;

            // Clear any previous errors
            this.DxErrorProvider1.ClearErrors();
            
            // validate the Medicare Number
            BaseEdit editToValidate = MedicareNoTextEdit;
            // The editor and error provider go through locals because the helpers take them by
            // ref. The possibly replaced provider is copied back after each call.
            DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider errorProvider = DxErrorProvider1;
            HIServiceFormHelper.Validate_MedicareNumber(ref editToValidate, ref errorProvider, true);
            DxErrorProvider1 = errorProvider;

            // validate Medicare Reference Number
            editToValidate = MedicareReferenceNumberList;
            errorProvider = DxErrorProvider1;
            HIServiceFormHelper.Validate_MedicareReferenceNumber(ref editToValidate, ref errorProvider, true);
            DxErrorProvider1 = errorProvider;

            // validate DVA Number
            editToValidate = DVANumberTextEdit;
            errorProvider = DxErrorProvider1;
            HIServiceFormHelper.Validate_DvaCardNumber(ref editToValidate, ref errorProvider, true);
            DxErrorProvider1 = errorProvider;
            
            #region validations for HI Lookup component

            if (this.DxErrorProvider1.HasErrors)
            {
                if (isSilent == false)
                {
                    // Only the first control with an error has its message shown.
                    DevExpress.XtraEditors.XtraMessageBox.Show("Please correct all errors before attempting to save the record." + "\r\n" + this.DxErrorProvider1.GetError(this.DxErrorProvider1.GetControlsWithError()[0]), "Errors displayed", MessageBoxButtons.OK, MessageBoxIcon.Error);
                }
                ValidateClient = false;
            }

            // In silent mode any unverified health identifier fails validation. Otherwise the user
            // is asked to discard it, and validation fails if they decline.
            if (hiLookup.HasUnverifiedHealthIdentifier())
            {
                if (isSilent == true)
                {
                    ValidateClient = false;
                    return ValidateClient;
                }
                else
                {
                    if (!hiLookup.PromptDiscardUnverifiedHealthIdentifier())
                    {
                        ValidateClient = false;
                        return ValidateClient;
                    }
                }

            }

            #endregion

            return ValidateClient;
        }

        #endregion

    }

}

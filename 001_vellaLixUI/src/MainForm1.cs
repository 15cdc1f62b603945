/*
 * Handles the main MDI window's menu clicks and the helpers behind them. These open or reuse
 * client windows, letter template editors, reminders, options and maintenance views, and keep the
 * location picker and its colour in line with the user's current location. They also run sync
 * passes, rebuild the appointment table and handle notification popups. Existing windows are found
 * in Application.OpenForms by form name or caption, so reuse depends on those names and captions
 * staying as they are. State shared across these methods includes frmActiveEditor (the editor
 * letters load into), _NotificationID (the popup being handled), _alertFormShowing and
 * _locationList (the data behind the location lookup).
 */
using vellaLix.MPPresenter;
using MPSync;
using MPGCal;
using TelriRa;
using DevExpress.XtraEditors;
using DevExpress.XtraBars;
using DevExpress.XtraRichEdit;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Threading;
using System.Windows.Forms;
using DevExpress.XtraBars.Alerter;

namespace vellaLix.UI
{
    public partial class MainForm : IMain, ISyncView, IGCal, ITyro
    {
        #region Bar Item Click

        private void barbtnitmClientPhoneCall_ItemClick(System.Object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // The call is tied to the client in an open client window when there is one; otherwise
            // an empty Guid and a blank name are passed.
            var cxb = new ClientContact();

            // Only the presence of a form named ClientForm is checked here; the Guid and name are
            // then read from whatever GetClientForm() returns.
            if (!Information.IsNothing((ClientForm)Application.OpenForms["ClientForm"]))
                cxb.ProcessPhoneCall(GetClientForm().cControl.ClientGUID, GetClientForm().cControl.ClientFullName);
            else
                cxb.ProcessPhoneCall(default, "");
        }

        private void barbtnitmClients_Click(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // Guid.Empty with newWindow left false, so an existing client window is reused where
            // GetClientView finds one.
            GetClientView(Guid.Empty);
        }

        private void barbtnitmFindClient_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            FindClient();

        }

        private void barbtnitmFullClientExport_ItemClick(System.Object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            GetFullClientList();
        }

        private void barbtnitmMenuNewClient_ItemClick(System.Object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            CreateNewClient();
        }

        private void barbtnitmMergeClientRecords_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // The merge dialog opens only when PermittedToRun accepts code 5006; otherwise the
            // click does nothing.
            if (PermittedToRun(5006))
            {
                // The using declaration disposes the dialog when the handler returns, after
                // ShowDialog has closed it.
                using var x = new ClientMergeView();
                x.StartPosition = FormStartPosition.CenterScreen;
                x.ShowDialog();
            }
        }

        private void barbtnitmNewClientWindow_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            GetClientView(Guid.Empty, true);
        }

        private void CreateNewClient()
        {
            // Modal dialog, disposed when the method exits; nothing happens unless it closes with
            // OK.
            using var ncx = new ClientNew();
            ncx.StartPosition = FormStartPosition.CenterScreen;
            if (ncx.ShowDialog() == DialogResult.OK)
            {
                Guid Id;
                // The wait cursor only covers reading ClientGUID, and the finally block restores
                // the previous cursor even if that read throws.
                var oldcurs = Cursor.Current;
                try
                {
                    Cursor.Current = Cursors.WaitCursor;
                    Id = ncx.ClientGUID;
                }
                finally
                {
                    Cursor.Current = oldcurs;
                }
                DialogResult Result;
                // Button2 (No) is the default, so pressing Enter leaves the new record closed.
                Result = XtraMessageBox.Show("Open Client Record now?", "New Client", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2);
                // Only Yes opens the record; No and any other result just return.
                switch (Result)
                {
                    case DialogResult.Yes:
                        GetClientView(Id);
                        break;
                }
            }
        }

        protected internal void FindClient()
        {
            using var csx = new ClientSearch();
            // Setting Owner keeps the search dialog above the main form and gives it a reference
            // back to it.
            csx.Owner = this;
            csx.StartPosition = FormStartPosition.CenterScreen;
            csx.ShowDialog();
        }

        /// <summary>
        /// Returns the open client window already showing Client, else the first open form
        /// captioned "No Client Selected", else null. Example: with one window on client A and one
        /// blank window, asking for client B returns the blank one.
        /// </summary>
        public ClientForm GetNextClientForm(Guid Client)
        {
            // With no form named ClientForm open there is nothing to reuse.
            if (Information.IsNothing(Application.OpenForms["ClientForm"]))
                return null;

            foreach (Form Frm in Application.OpenForms)
                if (Frm.Name.CompareTo("ClientForm") == 0 && ((ClientForm)Frm).ClientGUID == Client)
                    return (ClientForm)Frm;

            // This second pass matches on caption rather than Name and casts the match to
            // ClientForm.
            foreach (Form Frm in Application.OpenForms)
                if (Frm.Text.CompareTo("No Client Selected") == 0)
                    return (ClientForm)Frm;

            return null;
        }

        #endregion

        #region Client Functions

        /// <summary>
        /// With newWindow false an existing client window is reused when possible; with newWindow
        /// true a fresh ClientForm is always created. In both cases the form becomes an MDI child
        /// and loads clientGUID.
        /// </summary>
        internal void GetClientView(Guid clientGUID, bool newWindow = false)
        {
            // NewWindow is always true, so the else-if branch runs exactly when newWindow is true.
            const bool NewWindow = true;
            var oldcurs = Cursor.Current;
            ShowNewWaitDialog("Loading Client data...");
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                {
                    var withBlock = this;
                    if (!newWindow)
                    {
                        ClientForm clx;

                        // No client window is open, so a new one is built.
                        if (Information.IsNothing((ClientForm)Application.OpenForms["ClientForm"]))
                        {
                            clx = new ClientForm();
                        }
                        else
                        {
                            // The first choice is a window already on this client or a blank one.
                            clx = withBlock.GetNextClientForm(clientGUID);
                            if (Information.IsNothing(clx))
                            {
                                // If neither exists, the first open ClientForm is taken over and
                                // its client list is reloaded before the requested details replace
                                // what it showed.
                                clx = (ClientForm)Application.OpenForms["ClientForm"];

                                clx.LoadClients();
                            }
                        }
                        // The parent is looked up by the name "MainForm" in OpenForms, so the main
                        // window must be open under that name.
                        clx.MdiParent = (MainForm)Application.OpenForms["MainForm"];
                        // The form is shown first and then loads clientGUID, so a reused window
                        // switches client in place.
                        clx.Show();
                        clx.LoadClientDetails(clientGUID);
                        clx.Visible = true;
                        clx.BringToFront();
                    }
                    else if (newWindow == NewWindow)
                    {
                        // Each call in this branch creates another window, even if this client is
                        // already open elsewhere.
                        var clx = new ClientForm();
                        clx.MdiParent = (MainForm)Application.OpenForms["MainForm"];

                        // A newly constructed form is not yet visible, so its details load here
                        // before it appears.
                        if (!clx.Visible)
                        {
                            clx.LoadClientDetails(clientGUID);
                            clx.Visible = true;
                        }

                        clx.Show();
                        clx.BringToFront();
                        // Clearing the local reference leaves the form open as an MDI child of the
                        // main window.
                        clx = null;
                    }
                }
            }
            finally
            {
                Cursor.Current = oldcurs;
            }
            HideNewWaitDialog();
        }

        #endregion
        #region Letters

        private void baritmTemplateEditorDX_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // Every click opens an additional editor; existing editors are not reused.
            var TE = new TemplateEditorDX();
            TE.MdiParent = this;
            TE.Show();
        }

        public static TemplateEditorDX GetTemplateEditorWindow()
        {
            // Looks for an editor whose caption contains the default untitled title.
            return GetTemplateEditorWindow("New [Untitled]");
        }

        /// <summary>
        /// Matches forms named TemplateEditorDX whose caption contains TemplateName as a substring,
        /// so "New [Untitled] *" also matches "New [Untitled]". Returns null when none is open.
        /// </summary>
        private static TemplateEditorDX GetTemplateEditorWindow(string TemplateName)
        {
            foreach (Form Frm in Application.OpenForms)
            {
                if (Frm.Name.Equals("TemplateEditorDX")
                    && Frm.Text.Contains(TemplateName) == true)
                    return (TemplateEditorDX)Frm;
            }
            return null;
        }

        private TemplateEditorDX GetLetterView(bool IsNewEditor)
        {
            // new Guid() is Guid.Empty, so the editor is not tied to a client.
            return GetLetterView(IsNewEditor, new Guid(), this, frmActiveEditor);
        }

        /// <summary>
        /// With IsNewEditor true a "Blank" editor is always built for ClientGUID. With it false, an
        /// open untitled editor is reused and a new one is made only if none exists. The editor is
        /// shown and brought to the front as an MDI child of TheParentForm.
        /// </summary>
        public static TemplateEditorDX GetLetterView(bool IsNewEditor, Guid ClientGUID, Form TheParentForm, TemplateEditorDX ActiveEditorForm)
        {
            TemplateEditorDX TE;

            var oldcurs = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;

                if (IsNewEditor)
                    TE = new TemplateEditorDX("Blank", ClientGUID);
                else
                {
                    TE = GetTemplateEditorWindow();

                    if (TE is null)
                        TE = new TemplateEditorDX("Blank", ClientGUID);
                }

                // ActiveEditorForm is passed by value, so callers get the editor only through the
                // return value, which GetLetter stores in frmActiveEditor.
                ActiveEditorForm = TE;

                TE.MdiParent = TheParentForm;
                Control ctl = TE;
                ctl.Show();
                ctl.BringToFront();
            }

            finally
            {
                // The cursor is restored in finally, so it does not stay as a wait cursor if
                // editor construction throws.
                Cursor.Current = oldcurs;

            }
            return TE;
        }

        public void LoadLetter(string fileToLoad, Guid ClientGuid)
        {
            {
                // Always opens a fresh editor for ClientGuid and loads the file into it, leaving
                // existing editors untouched.
                var withBlock = GetLetterView(true, ClientGuid, this, frmActiveEditor);

                withBlock.LoadFileMain(fileToLoad);
            }
        }

        /// <summary>
        /// Exact caption equality, so an untitled editor whose caption is "New [Untitled] *" does
        /// not count as blank.
        /// </summary>
        public bool IsBlankEditor(TemplateEditorDX TemplateForm)
        {
            if ((TemplateForm.Text.CompareTo("New [Untitled]") == 0)) return true; else return false;
        }

        /// <summary>
        /// Unsaved changes are detected by an asterisk anywhere in the caption; a null editor
        /// counts as clean.
        /// </summary>
        private bool HasUnSavedChanges(TemplateEditorDX TemplateEditor)
        {
            if (TemplateEditor == null) return false;

            return TemplateEditor.Text.Contains("*");
        }

        public void GetLetter(string FileName, Guid clientGUID, bool IsReload)
        {
            // Passes false for IsLabelDocument.
            GetLetter(FileName, clientGUID, false, IsReload);
        }

        /// <summary>
        /// Picks the target editor, stores it in frmActiveEditor, then loads FileName into it.
        /// IsNewLetter tells LoadTemplate whether the target had unsaved changes or the call is a
        /// reload.
        /// </summary>
        public void GetLetter(string FileName, Guid clientGUID, bool IsLabelDocument, bool IsReload)
        {
            // Stays false unless the chosen editor is dirty, the user opts to load into a dirty
            // editor, or IsReload is set.
            var IsNewLetter = false;

            if (!IsReload)
            {
                TemplateEditorDX TEf;

                if (FileName == "Blank")
                {
                    // For "Blank", an open untitled editor is reused; if it is dirty it is still
                    // used, but IsNewLetter is set.
                    TEf = GetTemplateEditorWindow();

                    // if there are no editor windows then make a new one
                    if (TEf != null)
                    {
                        if (HasUnSavedChanges(TEf))
                            IsNewLetter = true;
                    }
                    else
                        TEf = GetLetterView(true);

                }
                else
                {
                    // For a named template, an open untitled editor is tried first.
                    TEf = GetTemplateEditorWindow();

                    if (TEf is null) // if there are no open editors.
                    {
                        // With no untitled editor open, the decision falls to frmActiveEditor:
                        // none means a new editor for clientGUID, a clean one is reused, and a
                        // dirty one prompts the user.
                        if (frmActiveEditor == null)
                            // if no active editor then open a new one
                            TEf = GetLetterView(true, clientGUID, this, frmActiveEditor);
                        else if (HasUnSavedChanges(frmActiveEditor))
                            switch (XtraMessageBox.Show("Open in a new window?", "Unsaved changes detected", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question))
                            {
                                case DialogResult.No: // open in the current editor
                                    TEf = frmActiveEditor;
                                    IsNewLetter = true;
                                    break;
                                case DialogResult.Cancel: // do nothing
                                    return;
                                default: // open a new Editor
                                    TEf = GetLetterView(true, clientGUID, this, frmActiveEditor);
                                    break;
                            }
                        else // if current editor does not havbe unsaved changes then open the form
                            TEf = frmActiveEditor; // active editor then reload
                    }
                    else if (HasUnSavedChanges(TEf))
                        // if there's unsaved changes on the top window then set the variable to open a new window.
                        IsNewLetter = true;
                }
                // The chosen editor becomes the one later calls, including reloads, fall back to.
                frmActiveEditor = TEf;
            }
            else
                IsNewLetter = true;

            // opening the letter.
            frmActiveEditor.LoadTemplate(FileName, IsNewLetter, IsLabelDocument, IsReload);
            {
                var withBlock = frmActiveEditor;
                // The editor is re-parented to this form and brought forward after loading,
                // whichever branch chose it.
                withBlock.MdiParent = this;
                withBlock.Show();
                withBlock.BringToFront();
            }
        }

        private void barbtnitmLetters_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // Reuses the untitled editor if one is open, otherwise opens a new blank one with no
            // client.
            frmActiveEditor = GetTemplateEditorWindow();
            if (frmActiveEditor == null)
                frmActiveEditor = GetLetterView(true);
            else
            {
                frmActiveEditor.Show();
                frmActiveEditor.BringToFront();
            }
            // clear the richedit/labels windows.
            frmActiveEditor.RichEditControl.ResetText();
            frmActiveEditor.RichEditControl.Document.Variables.Clear();
            // turn off readonly flag if its set.
            frmActiveEditor.RichEditControl.ReadOnly = false;

        }

        #endregion

        #region Reminders

        private void barbtnitmReminders_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            GetReminderView();
        }

        private void GetReminderView()
        {
            var oldcurs = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                // The Reminders window comes from My.MyProject.Forms and is shown as a non-modal
                // MDI child.
                var temp = My.MyProject.Forms.Reminders;
                temp.MdiParent = this;
                temp.Show();
                temp.BringToFront();
            }
            finally
            {
                Cursor.Current = oldcurs;
            }
        }

        #endregion
        #region Location Function

        /// <summary>
        /// The country code, practice name and user name come from cached fields, while the user ID
        /// is read from the current user on each call.
        /// </summary>
        public int get_CountryCode()
        {
            return _countryCode;
        }

        public string get_PracticeName()
        {
            return _practiceName;
        }

        public int get_UserID()
        {
            return My.MyApplication.CurrentUser.UserID;
        }
        public string get_UserName()
        {
            return _userName;
        }

        #endregion
        #region Options

        private void GetOptionsView()
        {
            using var frmOptions = new OptionsView();
            // TopMost plus ShowDialog keeps the options dialog modal and above other windows;
            // using disposes it afterwards.
            frmOptions.TopMost = true;
            frmOptions.StartPosition = FormStartPosition.CenterScreen;
            frmOptions.ShowDialog();
        }

        private void OptionsView_Open(System.Object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            GetOptionsView();
        }

        #endregion

        #region Maintenance

        private void barbtnitmMaintenance_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // This only expands the navigation group; the maintenance views themselves open
            // through GetMaintenanceView.
            navgrpDataMaintenance.Expanded = true;
        }

        /// <summary>
        /// lTag must be a Data.MaintenanceItems; null does nothing. An item whose AppComponent is
        /// "ReportsView" also needs PermittedToRun(5002), while any other item opens directly.
        /// </summary>
        private void GetMaintenanceView(object lTag = null)
        {
            if (!Information.IsNothing(RuntimeHelpers.GetObjectValue(lTag)))
            {
                if (((Data.MaintenanceItems)lTag).AppComponent != "ReportsView" || PermittedToRun(5002))
                {
                    var x = My.MyProject.Forms.BaseMaintenance;
                    x.MdiParent = this;
                    x.StartPosition = FormStartPosition.CenterScreen;
                    x.Show();
                    // SetControl runs after Show, so the maintenance form is already visible when
                    // its content is set.
                    x.SetControl((Data.MaintenanceItems)lTag);
                    x.BringToFront();
                }
            }
        }

        #endregion

        #region Location

        private void baritmLocation_EditValueChanged(object sender, EventArgs e)
        {
            // The colour is updated before the chosen location is stored, using the edit value
            // converted to an integer ID.
            LocationColourUpdate();
            My.MyApplication.MPS.UserCurrentLocation = Conversions.ToInteger(baritmLocation.EditValue);
        }

        #endregion

        #region Location Functions

        public DevExpress.Xpo.XPCollection<Data.Locations> get_LocationList()
        {
            return _locationList;
        }

        /// <summary>
        /// Binds the lookup editor to the new list, showing each Location name and storing its
        /// LocationID as the value, with the column header hidden.
        /// </summary>
        public void set_LocationList(DevExpress.Xpo.XPCollection<Data.Locations> value)
        {
            {
                var withBlock = LocationLookupEdit;
                _locationList = value;
                withBlock.DataSource = _locationList;
                withBlock.DisplayMember = nameof(Data.Locations.Location);
                withBlock.ValueMember = nameof(Data.Locations.LocationID);
                withBlock.ShowHeader = false;
            }
        }

        /// <summary>
        /// Paints the location editor with the colour of the selected location. A null edit value,
        /// or a NullReferenceException such as when no location has that ID, falls back to the
        /// default location. Any other exception leaves the colour unchanged.
        /// </summary>
        private void LocationColourUpdate()
        {
            int Lcolour;
            try
            {
                if (baritmLocation.EditValue is null)
                {
                    SetDefaultLocation();
                    return;
                }
                Lcolour = _locationList.Lookup(Conversions.ToInteger(baritmLocation.EditValue)).LocationColour;


            }
            catch (NullReferenceException ex)
            {
                SetDefaultLocation();
                return;
            }
            catch (Exception ex)
            {
                return;
            }

            // Color.FromArgb(int) reads the value as packed ARGB; for example -65536 (0xFFFF0000)
            // gives opaque red.
            LocationLookupEdit.Appearance.BackColor = Color.FromArgb(Lcolour);
        }

        /// <summary>
        /// Uses the first entry of _locationList, so the list must hold at least one location.
        /// After the edit value is set, LocationColourUpdate runs again with a non-null value.
        /// </summary>
        private void SetDefaultLocation()
        {
            My.MyApplication.MPS.UserCurrentLocation = _locationList[0].LocationID;
            baritmLocation.EditValue = My.MyApplication.MPS.UserCurrentLocation;
            LocationColourUpdate();
        }

        public void UpdateLocations()
        {
            // The presenter refills the locations first, so the colour lookup uses the refreshed
            // list.
            presenter.FillLocations();
            LocationColourUpdate();
        }

        #endregion

        #region Syncronising

        private void barbtnitmSynch_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            SyncAll();
        }

        void MPSync.ISyncView.FileSyncCompleted(string message, bool success)
        {
            // Invoke runs FileSyncCompletedAlert on the thread that owns the form and waits for it
            // to finish, so this callback can be reached from another thread.
            Invoke(new ShowFileSyncCompletedAlert(FileSyncCompletedAlert), new object[] { message, success });
        }

        private void FileSyncCompletedAlert(string message, bool success)
        {
            // The alert title carries the current local time.
            ShowAlertControl("Network File Sync - " + DateAndTime.Now.ToString(), message);
            statBarLeft.Caption = "Ready...";
        }

        public void SyncAll()
        {
            // ScopeGroup.All, as opposed to the Normal and Notes scopes used elsewhere in this
            // class.
            SyncGroup(MPSync.MPSync.ScopeGroup.All);
        }

        /// <summary>
        /// In "Online" mode the current time is shown, saved to settings and followed by a check
        /// for new appointments. In any other mode the saved time is shown. Any exception is
        /// swallowed, leaving the status text as it was.
        /// </summary>
        public void LastSynch()
        {
            try
            {
                if (My.MySettingsProperty.Settings.Mode == "Online")
                {
                    // The time is stored as a culture-formatted string, so offline mode shows it
                    // back exactly as it was saved.
                    var d = System.DateTime.Now.ToString();
                    statBarLastUpdate1.EditValue = "Last Sync: " + d;
                    My.MySettingsProperty.Settings.LastSyncDateTime = d;
                    CheckForNewAppointments();
                }
                else
                    statBarLastUpdate1.EditValue = "Last Sync: " + My.MySettingsProperty.Settings.LastSyncDateTime;
            }
            catch (Exception)
            {
                return;
            }
        }

        private void baritmSyncEverything_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            SyncAll();
        }

        private void barbtnitmRecreateAppointments_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            RecreateAppointmentsTable();
        }

        /// <summary>
        /// Requires a syncing computer in "Online" mode that is not the network server. After
        /// confirmation it backs up, closes the appointment and reminder views, waits for any
        /// running sync, and pushes changes with a Normal sync. It then deletes the table, syncs
        /// Normal again to rebuild it, and reopens the appointment book.
        /// </summary>
        private void RecreateAppointmentsTable()
        {
            if (!My.MyApplication.MPS.ComputerSyncs || My.MySettingsProperty.Settings.Mode != "Online" || My.MyApplication.MPS.IsNetworkServer)
            {
                XtraMessageBox.Show("To recreate the Appointments table, this computer must be connected to your Network Server and cannot 'be' your Network Server", "Check failed", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return;
            }

            // Any answer but OK aborts before the backup.
            if (XtraMessageBox.Show("Delete and recreate your Appointment list?\r\n\r\nThis process deletes your Appointment list on your computer and downloads a fresh copy from the Server.\r\n\r\nClick OK to continue, Cancel to abort", "Recreate Appointment List", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) != DialogResult.OK)
                return;

            ShowNewWaitDialog("Backing up database before re-creation... please wait...");
            // DoEvents lets the wait dialog paint before the backup call blocks.
            Application.DoEvents();
            BackupLocalOrNetworkDb(false, false, true);
            statusBarRight.Caption = "Ready...";
            Application.DoEvents();

            var oldcurs = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                // The Appointment Book and Reminders windows are closed, if open, before their
                // data is deleted.
                if (!Information.IsNothing(Application.OpenForms[My.MyProject.Forms.AppointmentBookView.Name]))
                    Application.OpenForms[My.MyProject.Forms.AppointmentBookView.Name].Close();

                if (!Information.IsNothing(Application.OpenForms[My.MyProject.Forms.Reminders.Name]))
                    Application.OpenForms[My.MyProject.Forms.Reminders.Name].Close();

                ShowNewWaitDialog("Waiting for current sync process to end...");
                // Polls SyncInProgress and pumps messages with DoEvents between spins, so the
                // window stays responsive until the running sync ends.
                while (SyncInProgress)
                {
                    Thread.SpinWait(500);
                    Application.DoEvents();
                }

                // Local changes are pushed with a Normal sync before the table is deleted.
                ShowNewWaitDialog("Synchronising any changes before re-creation...");
                statusBarRight.Caption = "Synchronising any changes before re-creation... please wait...";
                ((MainForm)Application.OpenForms["MainForm"]).SyncGroup(MPSync.MPSync.ScopeGroup.Normal);

                while (SyncInProgress)
                {
                    Thread.SpinWait(500);
                    Application.DoEvents();
                }

                // A failed delete shows the error and returns. The inner finally hides the wait
                // dialog and restores the cursor either way, and on success the code goes on to
                // the rebuild sync.
                try
                {
                    CalteBex.Config.DeleteAppointmentsTable();
                }
                catch (Exception ex)
                {
                    XtraMessageBox.Show("Error removing old tables" + Constants.vbCrLf + ex.Message, "Appointment List Re-creation", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return;
                }
                finally
                {
                    HideNewWaitDialog();
                    Cursor.Current = oldcurs;
                }

                ((MainForm)Application.OpenForms["MainForm"]).SyncGroup(MPSync.MPSync.ScopeGroup.Normal);

                ShowNewWaitDialog("Recreating Appointment Book...");
                statusBarRight.Caption = "Recreating Appointment Book... please wait...";
                // This wait spins 1000 iterations per pass, against 500 in the earlier waits.
                while (SyncInProgress)
                {
                    Thread.SpinWait(1000);
                    Application.DoEvents();
                }

                HideNewWaitDialog();
                // The appointment book is reopened only after the rebuild sync has finished.
                GetAppointmentBook();
                XtraMessageBox.Show("Process completed", "Appointment List Re-creation", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
            catch (Exception ex)
            {
                // Any failure in the sequence is reported here, and the outer finally hides the
                // dialog and restores the cursor again.
                XtraMessageBox.Show("Error recreating Appointment Book" + Constants.vbCrLf + ex.Message, "Appointment List Re-creation", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            finally
            {
                HideNewWaitDialog();
                Cursor.Current = oldcurs;
            }
        }

        private void SyncNotes()
        {
            // Syncing computers run the Notes scope; others only reload notes into the open
            // appointment book.
            if (My.MyApplication.MPS.ComputerSyncs)
                SyncGroup(MPSync.MPSync.ScopeGroup.Notes);
            else
                LoadNotes(); // simply request a load of the notes
        }

        #endregion

        #region Alert Control Popup

        #region MySMS

        private void smsbgworker_DoWork(System.Object sender, System.ComponentModel.DoWorkEventArgs e)
        {
            {
                // Runs on the BackgroundWorker thread and stores the result in _mysmsBalance for
                // the completed handler to read.
                var x = new vellaLix.MPPresenter.uSMS(new SMSHelper());
                _mysmsBalance = x.GetSMSBalance();
            }
        }

        private void smsbgworker_RunWorkerCompleted(System.Object sender, System.ComponentModel.RunWorkerCompletedEventArgs e)
        {
            // The balance is only displayed when the helper returned something other than "Not
            // Available".
            if (_mysmsBalance != "Not Available")
                SetSMSBalance(_mysmsBalance);
        }

        #endregion

        /// <summary>
        /// Does nothing when no notification is current. Otherwise the presenter records the
        /// acknowledgement, with Discard deciding whether the note is discarded, and the ID is
        /// cleared. A second call for the same popup, such as from the closing handler, therefore
        /// returns early. Notes are then synced.
        /// </summary>
        private void AcknowledgePopup(bool Discard)
        {
            if (_NotificationID.Equals(System.Guid.Empty))
                return;

            presenter.UpdateNotification(_NotificationID, Discard);

            _NotificationID = System.Guid.Empty;

            SyncNotes();
        }

        private static void LoadNotes()
        {
            // With no appointment book open there are no notes to reload.
            if (!Information.IsNothing(ApptBook))
                ApptBook.LoadNotes();
        }
        private void AlertControl1_AlertClick(System.Object sender, DevExpress.XtraBars.Alerter.AlertClickEventArgs e)
        {
            // The note view opens only while a notification is current.
            if ((_NotificationID.Equals(System.Guid.Empty)))
                return;

            // The note is shown modally and acknowledged without discarding once that dialog
            // closes.
            using (var f = new NewNoteView(_NotificationID, true)) { f.ShowDialog(); }
            // By default always acknwledge the alert message,
            AcknowledgePopup(false);
            _alertFormShowing = false;
            // To keep the notes in sync across terminals - trigger a notes sync
            SyncNotes();
        }

        private void AlertControl1_BeforeFormShow(System.Object sender, DevExpress.XtraBars.Alerter.AlertFormEventArgs e)
        {
            // The flag is set before any positioning or sound, so code reading AlertFormShowing
            // sees the popup as up.
            _alertFormShowing = true;
            if (!AlertControl1.Buttons[0].Visible)
            {
                // When the first button is hidden, the popup is placed at half the main form's
                // size, e.g. (600, 400) for a 1200×800 window.
                e.Location = new Point((int)Math.Round(Size.Width / 2d), (int)Math.Round(Size.Height / 2d));
            }
            // Sound plays only when enabled, a path is set and the file exists; Background mode
            // returns without waiting for playback.
            if (My.MyApplication.MPS.PlayNotificationSound == true && !string.IsNullOrEmpty(My.MyApplication.MPS.NotificationSound))
            {
                if (My.MyProject.Computer.FileSystem.FileExists(My.MyApplication.MPS.NotificationSound))
                {
                    My.MyProject.Computer.Audio.Play(My.MyApplication.MPS.NotificationSound, AudioPlayMode.Background);
                }
            }
        }
        private void AlertControl1_ButtonClick(System.Object sender, DevExpress.XtraBars.Alerter.AlertButtonClickEventArgs e)
        {
            // Button names are compared in lower case. Discard-all and save-all act only after an
            // OK confirmation, and any unmatched name skips straight to the shared steps below.
            switch (e.ButtonName.ToLower())
            {
                case "alertbtnack":
                    AcknowledgePopup(false);
                    break;
                case "alertbtnackdiscardall":
                    if (XtraMessageBox.Show("Acknowledge and Discard all outstanding popup messages?", "Acknowledge & Discard All", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) == DialogResult.OK)
                        presenter.AcknowledgeAllNotifications(true);
                    break;
                case "alertbtnackdiscard":
                    AcknowledgePopup(true);
                    break;
                case "alertbtnackall":
                    if (XtraMessageBox.Show("Acknowledge and Save all outstanding popup messages?", "Acknowledge & Save All", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) == DialogResult.OK)
                        presenter.AcknowledgeAllNotifications(false);
                    break;
            }

            // Every button path reloads notes, closes the popup, clears the flag and syncs notes.
            LoadNotes();
            e.AlertForm.Close();
            _alertFormShowing = false;
            SyncNotes();
        }

        private void AlertControl1_FormClosing(object sender, AlertFormClosingEventArgs e)
        {
            // Any close acknowledges without discarding; a popup already handled by a button or
            // click finds _NotificationID empty and is not acknowledged again.
            AcknowledgePopup(false);
            _alertFormShowing = false;
        }

        /// <summary>
        /// Accessor pair for the flag that the alert handlers set and clear.
        /// </summary>
        public bool get_AlertFormShowing()
        {
            return _alertFormShowing;
        }

        public void set_AlertFormShowing(bool Value)
        {
            _alertFormShowing = Value;
        }

        #endregion


        private void NotificationTimer_Tick(object sender, EventArgs e)
        {
            // Status and notes are refreshed on every timer interval.
            UpdateStatusAndNotes();
        }
    }
}

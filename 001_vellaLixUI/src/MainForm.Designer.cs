using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.IO;
using System.Media;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using App = vellaLix.UI.My.MyApplication;
using Document = DevExpress.XtraRichEdit.API.Native.Document;
using RichEditControl = DevExpress.XtraRichEdit.RichEditControl;
using TreeList = DevExpress.XtraTreeList.TreeList;

namespace vellaLix.UI
{
    public partial class MainForm : DevExpress.XtraBars.Ribbon.RibbonForm, vellaLix.MPPresenter.IMain, MPSync.ISyncView, MPGCal.IGCal, TelriRa.ITyro
    {
        /// <summary>
        /// Handles the Load event of the MainForm control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
        private void MainForm_Load(object sender, System.EventArgs e)
        {
            try
            {
                //************* Load MRUClientList BOX *************
                arMRUClientList = new MRUArrayList(pnlMRUClients, imageCollectionPins.Images[0], imageCollectionPins.Images[1], maxCount: 10);
                arMRUClientList.LabelClicked += OnClientLabelClicked;
                this.InitMostRecentList(this.arMRUClientList, System.IO.Path.Combine(this._userDir, MainForm.mrClientsFileName));


                //************* Load MRUTransactionList BOX *************
                arMRUTransactionList = new MRUArrayList(pnlMRUTransactions, imageCollectionPins.Images[0], imageCollectionPins.Images[1], maxCount: 20);
                arMRUTransactionList.LabelClicked += OnTransactionLabelClicked;
                InitMostRecentList(this.arMRUTransactionList, System.IO.Path.Combine(this._userDir, MainForm.mrTransactionsFileName));

                RibbonControl1.ForceInitialize();



                if (My.MyProject.Application._debugStartup)
                    Interaction.MsgBox("Pre", MsgBoxStyle.OkOnly);

                this.presenter = new vellaLix.MPPresenter.MainPresenter(this);


                if (My.MyProject.Application._debugStartup)
                    Interaction.MsgBox(1, MsgBoxStyle.OkOnly);

                this.baritmLocation.EditValue = App.MPS.UserCurrentLocation;
                LocationColourUpdate();


                if (!App.MPS.LowGraphicsMode)
                {
                    DevExpress.XtraBars.Helpers.SkinHelper.InitSkinGallery(this.SkinRibbonGalleryBarItem1, true);
                    SetSkin(App.MPS.Skin);
                }
                RibbonControl1.SelectedPage = pgeAppointments;

                if (My.MyProject.Application._debugStartup)
                    Interaction.MsgBox("1a", MsgBoxStyle.OkOnly);

                SetHyperlinkTextBasedOnLicenseType();

                if (My.MyProject.Application._debugStartup)
                    Interaction.MsgBox(2, MsgBoxStyle.OkOnly);

                //**** Prepare Ribbon ****
                barbtnitmSync.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
                barbtnitmSyncFiles.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
                barbtnitmRecreateAppointments.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
                pgegrpSyncAppt.Visible = false;
                pgeSyncClient.Visible = false;
                pgeSync.Visible = false;
                pgeSyncInv.Visible = false;
                pgeSyncLetters.Visible = false;
                pgeSyncReports.Visible = false;

                if (_isSyncInstalled)
                {
                    statBarLastUpdate1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always;
                    barbtnitmSync.Visibility = DevExpress.XtraBars.BarItemVisibility.Always;
                    barbtnitmSyncFiles.Visibility = DevExpress.XtraBars.BarItemVisibility.Always;
                    barbtnitmRecreateAppointments.Visibility = DevExpress.XtraBars.BarItemVisibility.Always;
                    pgegrpSyncAppt.Visible = true;
                    pgeSyncClient.Visible = true;
                    pgeSync.Visible = true;
                    pgeSyncInv.Visible = true;
                    pgeSyncLetters.Visible = true;
                    pgeSyncReports.Visible = true;

                }
                else
                {
                    statBarLastUpdate1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
                    statBarNetworkMode.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
                    barbtnitmSync.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
                    barbtnitmSyncFiles.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
                    barbtnitmRecreateAppointments.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
                    pgegrpSyncAppt.Visible = false;
                    pgeSyncClient.Visible = false;
                    pgeSync.Visible = false;
                    pgeSyncInv.Visible = false;
                    pgeSyncLetters.Visible = false;
                    pgeSyncReports.Visible = false;
                }



                if (My.MyProject.Application._debugStartup)
                    Interaction.MsgBox(3, MsgBoxStyle.OkOnly);

                if (_isSyncInstalled)
                {
                    _mPSync = new MPSync.Main();
                    _mPSync.Startup(this, Debug: false);
                }


                if (My.MyProject.Application._debugStartup)
                    Interaction.MsgBox(5, MsgBoxStyle.OkOnly);

                LoadLetterTemplates();
                if (Directory.Exists(App.MPS.TemplateLocation))
                {
                    LoadTemplateFolderWatcher();
                }
                LoadCustomReports();
                LoadDataMaintenanceLinks();
                // Retest if SMS has been entered correcty
                var bs = new SMSHelper();
                if (!bs.SMSDetailsEntered())
                {
                    SMSBalance.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
                }
                else
                {
                    CheckSMSBalanceBackground();
                }

                if (Data.PermissionsManager.HasPermission(3012) && App.MPS.MedicareCertificateThumbprint.Length > 0)
                {
                    CheckMBSImportBackground();
                }

                barBtnItmAuditLog.Enabled = Data.PermissionsManager.HasPermission(5011);
                if (My.MyProject.Application._debugStartup)
                    Interaction.MsgBox(8, MsgBoxStyle.OkOnly);

                StartNotificationTimer();

                if (App.MPS.CheckForUpdatesOnStartup)
                {
                    UpdateCheckTimer = new System.Windows.Forms.Timer();
                    UpdateCheckTimer.Interval = 30000;
                    UpdateCheckTimer.Start();
                }
                // Preload the dictionaries
                LoadDictionaries();

                baritmLocation.EditValueChanged += baritmLocation_EditValueChanged;
                NavBarControlMain.Refresh();
                base.Visible = true;
                base.WindowState = System.Windows.Forms.FormWindowState.Maximized;
                if (App.MPS.PracticeType != 12)
                {
                    treelistReports.Nodes.Remove(treelistReports.FindNodeByFieldValue("Reports", "ATAPS"));
                }
                treelistReports.Nodes.Remove(treelistReports.FindNodeByFieldValue("Reports", "Health Identifier (HI) Service"));

                EnableVelviTia(App.MPS.VelviTiaActive);

                gvClientAppts.FormatRules[0].Rule.Value1 = false;
                gvClientAppts.FormatRules[1].Rule.Value1 = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, DateAndTime.Today.Day, 0, 0, 0);
                gvClientAppts.FormatRules[2].Rule.Value1 = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, DateAndTime.Today.Day, 0, 0, 0);
                gvClientAppts.FormatRules[2].Rule.Value2 = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, DateAndTime.Today.Day, 23, 59, 59);
                gvClientAppts.FormatRules[3].Rule.Value1 = new DateTime(DateAndTime.Today.Year, DateAndTime.Today.Month, DateAndTime.Today.Day, 23, 59, 59);

                AddNavHandlers();
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error on startup", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            finally
            {
                My.MyProject.Application.OpenForms["SplashScreen"].Close();
            }
        }

        #region Notification Background helpers
        private FileSystemWatcher templateFolderWatcher
        {
            get
            {
                return this._templateFolderWatcher;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FileSystemEventHandler value1 = new FileSystemEventHandler(tfw_Created);
                FileSystemEventHandler value2 = new FileSystemEventHandler(tfw_Created);
                RenamedEventHandler value3 = new RenamedEventHandler(tfw_Created);
                FileSystemWatcher _templateFolderWatcher = this._templateFolderWatcher;
                if (_templateFolderWatcher != null)
                {
                    _templateFolderWatcher.Created -= value1;
                    _templateFolderWatcher.Deleted -= value2;
                    _templateFolderWatcher.Renamed -= value3;
                }

                this._templateFolderWatcher = value;
                _templateFolderWatcher = this._templateFolderWatcher;
                if (_templateFolderWatcher != null)
                {
                    _templateFolderWatcher.Created += value1;
                    _templateFolderWatcher.Deleted += value2;
                    _templateFolderWatcher.Renamed += value3;
                }
            }
        }

        /// <summary>
        /// Loads the template folder watcher.
        /// </summary>
        private void LoadTemplateFolderWatcher()
        {
            // If the template folder watcher has been created in the past we need to close it off
            if (!Information.IsNothing(templateFolderWatcher))
            {
                templateFolderWatcher = null;
            }

            // Create a new instance of a file system watcher to monitor the template folder
            templateFolderWatcher = new FileSystemWatcher(App.MPS.TemplateLocation);
            templateFolderWatcher.EnableRaisingEvents = true;
            // Monitor only this folder, not any sub-folders
            templateFolderWatcher.IncludeSubdirectories = false;
        }

        /// <summary>
        /// For the select template path - look for letters in the folder and add to the listview
        /// </summary>
        public void LoadLetterTemplates()
        {
            this.treelistLetters.ClearNodes();

            string templateFolder = App.MPS.TemplateLocation;
            if (string.IsNullOrEmpty(templateFolder))
            {
                // No selected template path - set the path to the user files folder and load that list
                string userFilesFolder = App.MPS.UserFiles;
                if (string.Empty.Equals(userFilesFolder))
                {
                    DevExpress.XtraEditors.XtraMessageBox.Show("Letter Template location not set - Please select the location of your vellaLix Letter Templates in the Options window", "Template Location not set", MessageBoxButtons.OK, MessageBoxIcon.Information);
                    return;
                }
                else
                {
                    App.MPS.TemplateLocation = userFilesFolder;
                    templateFolder = userFilesFolder;
                }
            }

            if (Directory.Exists(templateFolder))
            {
                string[] myFiles = Directory.GetFiles(templateFolder, "*.*", SearchOption.TopDirectoryOnly);

                int i = 1;

                this.treelistLetters.BeginUnboundLoad();
                foreach (string strFile in myFiles)
                {
                    if (!strFile.Contains("~"))
                    {
                        if (strFile.EndsWith(".doc", StringComparison.OrdinalIgnoreCase) |
                            strFile.EndsWith(".docx", StringComparison.OrdinalIgnoreCase) |
                            strFile.EndsWith(".rtf", StringComparison.OrdinalIgnoreCase))
                        {
                            string templatename = Path.GetFileNameWithoutExtension(strFile);
                            this.treelistLetters.AppendNode(new object[] { templatename });
                        }
                    }

                    i = checked(i + 1);
                }

                this.treelistLetters.EndUnboundLoad();
                this.treelistLetters.BeginSort();
                this.treelistLetters.Columns["treelistcolLetters"].SortOrder = SortOrder.Ascending; this.treelistLetters.EndSort();
            }
        }

        /// <summary>
        /// Closes the application.
        /// </summary>
        /// <param name="Backup">if set to <c>true</c> [backup].</param>
        /// <param name="BackupDocs">if set to <c>true</c> [backup docs].</param>
        private void CloseApplication(bool Backup, bool BackupDocs)
        {
            if (Backup)
            {
                BackupLocalOrNetworkDb(IsClosing: true, BackupDocs: BackupDocs);
            }
        }

        public void BackupLocalOrNetworkDb(bool IsClosing, bool BackupDocs, bool Quiet = false)
        {
            try
            {
                ShowNewWaitDialog("Backing up data...");
                statBarLeft.Caption = "Backing up data... please wait...";
                Cursor = Cursors.WaitCursor;
                var objPresenter = new vellaLix.MPPresenter.Options_DatabaseBackupPresenter();
                objPresenter.DatabaseBackup(App.MPS.DatabaseBackupLocation, IsClosing);

                if (BackupDocs)
                {
                    objPresenter.DocumentBackup(App.MPS.LocalDocumentFolder, "local");

                    // Export Settings
                    presenter.ExportSettings(System.IO.Path.Combine(My.MyApplication.MPS.UserFiles, My.MyApplication.CurrentUser.UserID.ToString()), App.MPS);
                    objPresenter.SettingsBackup(App.MPS.UserFiles);
                }

                App.MPS.LastBackupDateTime = DateAndTime.Now.ToString();

                statBarLeft.Caption = "Ready";
                if (!ShutDownOnClose & !Quiet)
                {
                    HideNewWaitDialog();
                    DevExpress.XtraEditors.XtraMessageBox.Show("Backup completed", "Fabrikam Health", MessageBoxButtons.OK, MessageBoxIcon.Information);
                }

                Cursor = Cursors.Default;
            }
            catch (Exception ex)
            {
                HideNewWaitDialog();
                DevExpress.XtraEditors.XtraMessageBox.Show("Error when backing up database - Message:" + "\r\n" + ex.Message, "Fabrikam Health", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            finally
            {
                HideNewWaitDialog();
            }
        }
        #endregion

        #region Update Checker
        private System.ComponentModel.BackgroundWorker _bgwUpdateCheck
        {
            get
            {
                return this.__bgwUpdateCheck;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DoWorkEventHandler value1 = new DoWorkEventHandler(_bgwUpdateCheck_DoWork);
                RunWorkerCompletedEventHandler value2 = new RunWorkerCompletedEventHandler(_bgwUpdateCheck_RunWorkerCompleted);
                System.ComponentModel.BackgroundWorker __bgwUpdateCheck = this.__bgwUpdateCheck;
                if (__bgwUpdateCheck != null)
                {
                    __bgwUpdateCheck.DoWork -= value1;
                    __bgwUpdateCheck.RunWorkerCompleted -= value2;
                }

                this.__bgwUpdateCheck = value;
                __bgwUpdateCheck = this.__bgwUpdateCheck;
                if (__bgwUpdateCheck != null)
                {
                    __bgwUpdateCheck.DoWork += value1;
                    __bgwUpdateCheck.RunWorkerCompleted += value2;
                }
            }
        }

        public bool CheckingNotes
        {
            get
            {
                return this._CheckingNotes;
            }
            set
            {
                this._CheckingNotes = value;
            }
        }

        private void UpdateCheckTimer_Tick(object sender, System.EventArgs e)
        {
            UpdateCheckTimer.Stop();
            UpdateCheckTimer.Dispose();
            _bgwUpdateCheck = new System.ComponentModel.BackgroundWorker();
            _bgwUpdateCheck.RunWorkerAsync();
        }
        #endregion

        #region Update Status and Notes
        /// <summary>
        /// Updates the status and notes.
        /// </summary>
        private void UpdateStatusAndNotes()
        {
            try
            {
                if (Visible)
                    My.MyProject.Application.SetSQLServerMode();
            }
            catch (Exception ex)
            {
                My.MyProject.Application.Log.WriteEntry(DateAndTime.Now.ToString() + ": " + ex.Message, TraceEventType.Error);
            }
        }

        public void UpdateStatusAndNotesPostSQLCheck()
        {
            SetNetwork();

            //Check for notifications
            try
            {
                if (My.MyApplication.Online)
                {
                    CheckForNewAppointments();

                    if (AlertFormShowing == false && CheckingNotes == false)
                    {
                        CheckingNotes = true;
                        presenter.GetNotification();
                        CheckingNotes = false;
                    }
                }
            }
            catch (Exception ex)
            {
                if (App.MPS.SendErrorReport)
                {
                    try
                    {
                        App.RayGun.SendInBackground(ex, null, null, new Mindscape.Raygun4Net.Messages.RaygunIdentifierMessage(App.CurrentUser.UserFirstLastName));
                    }
                    catch (Exception rgex)
                    {
                    }
                }
            }
        }
        #endregion

        private void barbtnitmSyncStatus_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            SyncDatabaseNow();
        }

        private void SyncDatabaseNow()
        {
            if (App.MPS.ComputerSyncs && SyncInProgress == false)
            {
                if (App.Online)
                {
                    RefreshAppointmentBook = true;
                    _mPSync.SyncDB();
                }
            }
        }

        public void SyncGroup(MPSync.MPSync.ScopeGroup Group)
        {
            if (App.MPS.ComputerSyncs && SyncInProgress == false)
            {
                if (App.Online)
                {
                    if (Group == MPSync.MPSync.ScopeGroup.Appointments | Group == MPSync.MPSync.ScopeGroup.Clinical)
                    {
                        RefreshAppointmentBook = true;
                    }

                    _mPSync.SyncGroup(Group);
                }
            }
        }

        private void barbtnitmActivateLicense_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            if (e.Item.Tag.ToString() == "Release")
            {
                System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath + "\\mplicensemanager.exe", "release");
            }
            else
            {
                System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath + "\\mplicensemanager.exe");
            }
        }

        private void RemoteSupportHyperlink_Click(object sender, System.EventArgs e)
        {
            RemoteSupportLoad();
        }

        private void barbtnitmTestForm_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            var objHL7 = new MPHL7.HL7_ArgusWeb();
            string sArgusURL = string.Format("http://{0}:{1}/ArgusWebServiceAPI/ArgusWebServiceAPI_V2", App.MPS.ArgusServerHostname, App.MPS.ArgusServerPort);
            string sErrorMessage = "";
            if (objHL7.Init(App.MPS.ArgusClientUsername, App.MPS.ArgusClientPassword, sArgusURL, ref sErrorMessage))
                Interaction.MsgBox(sErrorMessage, MsgBoxStyle.OkOnly);
            Interaction.MsgBox(objHL7.GetAddressFieldList(), MsgBoxStyle.OkOnly);
            Interaction.MsgBox(objHL7.GetExternalLookupTypesList(), MsgBoxStyle.OkOnly);
            Interaction.MsgBox(objHL7.GetExternalAddressLookupList("EIDType"), MsgBoxStyle.OkOnly);
            Interaction.MsgBox(objHL7.SearchByProviderID("Arg"), MsgBoxStyle.OkOnly);
            Interaction.MsgBox(objHL7.SearchByArgusAddress(""), MsgBoxStyle.OkOnly);
            Interaction.MsgBox(objHL7.SearchByPractitionerLastName("James"), MsgBoxStyle.OkOnly);
        }
        #region "Set Up Wizard"
        private void barbtnitmSetupWizard_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            var gs = new GettingStarted()
            {
                TopMost = true
            };
            gs.Show();
        }
        #endregion
        private void MainForm_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
        {
            if (!My.MySettingsProperty.Settings.MPLiveHosted)
            {
                if (App.MPS.DoNotPromptOnShutdown)
                {
                    OKToClose = true;
                }
                else
                {
                    var frmShutdown = new Shutdown();
                    frmShutdown.StartPosition = FormStartPosition.CenterParent;
                    frmShutdown.ShowDialog();
                    if (frmShutdown.DialogResult == DialogResult.Cancel)
                    {
                        e.Cancel = true;
                        return;
                    }
                    if (frmShutdown.chkDoNotPromptOnShutdown.EditValue.Equals(true))
                    {
                        App.MPS.DoNotPromptOnShutdown = true;
                    }

                    if (frmShutdown.DialogResult == DialogResult.Yes)
                    {
                        if (frmShutdown.ShutdownPC)
                        {
                            ShutDownOnClose = true;
                        }

                        CloseApplication(Backup: true, BackupDocs: frmShutdown.BackupDocs);
                    }
                }
            }
            else
            {
                OKToClose = true;
            }

            if (!OKToClose)
            {
                e.Cancel = true;
                return;
            }

            if (!Information.IsNothing(NotificationTimer))
            {
                NotificationTimer.Stop();
            }
            if (smsbgworker != null)
            {
                if (smsbgworker.IsBusy)
                    smsbgworker.CancelAsync();
            }

            if (mbsbgworker != null)
            {
                if (mbsbgworker.IsBusy)
                    mbsbgworker.CancelAsync();
            }
            StopSync();

            SaveMostRecentList(this.arMRUClientList, System.IO.Path.Combine(_userDir, mrClientsFileName));
            SaveMostRecentList(this.arMRUTransactionList, System.IO.Path.Combine(_userDir, mrTransactionsFileName));
            My.MyProject.Computer.Registry.CurrentUser.SetValue(regKeyMainClientTab, tbpClientNav.SelectedTabPage.Name);

            if (!Information.IsNothing(notifyiconUpdate))
            {
                notifyiconUpdate.Visible = false;
                notifyiconUpdate = null;
            }

            App.MPS.Skin = DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSkinName;
        }

        private void MainForm_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
        {
            if (ShutDownOnClose)
            {
                WindowsController.ExitWindows(RestartOptions.PowerOff, false);
            }
        }

        #region Reports, Tools and Hyperlink Events

        private void RepositoryItemButtonEdit1_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            CheckSMSBalance();
        }

        #endregion

    }
}

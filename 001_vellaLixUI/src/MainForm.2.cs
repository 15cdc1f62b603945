/*
 * Hosts the main window's shared services for sync, calendar, reports and grid exports. The
 * constructor reads settings and the current user, builds the designer UI, picks a skin mode,
 * hides the form and calls LoadSystem. Background sync and calendar code report back through
 * UpdateSyncUI, UpdateUI and SyncCompleted, which use Invoke to run UI changes on the form's
 * thread. The static export helpers and grid helpers need no form instance. State shared across
 * calls includes the sync time pairs, the Google sync flag and the static close flag.
 */
using System;
using System.Collections;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Popup;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraPrinting;
using DevExpress.XtraRichEdit;
using DevExpress.XtraTreeList.Nodes;
using DevExpress.Xpo;
using DevExpress.Xpo.DB;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using MPGCal;
using MPSync;
using TelriRa;
using vellaLix.Data;
using vellaLix.MPPresenter;
using vellaLix.UI.My;

namespace vellaLix.UI {
    public partial class MainForm : RibbonForm, IMain,ISyncView,IGCal,ITyro {

        /// <summary>
        /// Reads the application-wide online flag on every access, so it always reflects the
        /// current connection state.
        /// </summary>
        public bool IsOnline {
            get { return MyApplication.Online; }
        }

        /// <summary>
        /// Before storing the new value, the setter copies the previous scheduled value into
        /// lastApptCheckStartTime. Example: next is 10:00 and is set to 10:15, so last becomes
        /// 10:00 and next becomes 10:15.
        /// </summary>
        public DateTime NextApptCheckStartTime {
            get { return _nextApptCheckStartTime; }
            set {
                lastApptCheckStartTime = _nextApptCheckStartTime;
                _nextApptCheckStartTime = value;
            }
        }

        /// <summary>
        /// Same shift as the appointment check: the old next full-sync time becomes
        /// lastFullSyncStartTime before the new value is stored.
        /// </summary>
        public DateTime NextFullSyncStartTime {
            get { return _nextFullSyncStartTime; }
            set {
                lastFullSyncStartTime = _nextFullSyncStartTime;
                _nextFullSyncStartTime = value;
            }
        }

        /// <summary>
        /// Static, so one value is shared by every MainForm instance and by code that holds no
        /// instance.
        /// </summary>
        public static bool OKToClose {
            get { return _OKToClose; }
            set { _OKToClose = value; }
        }

        /// <summary>
        /// Runs on the UI thread through UpdateSyncUI. When a sync is required it shows the stored
        /// last-sync time with red styling. Otherwise it first stamps the current time into
        /// settings and then shows that time in green. ApptBook is null-checked because the
        /// appointment book may not be open.
        /// </summary>
        private void UpdateSyncUI_1(bool SyncRequired)
        {
            if (SyncRequired) {
                statBarLastUpdate1.EditValue = "Sync Req : " + MySettings.Default.LastSyncDateTime;
                txtLastUpdate.Appearance.BackColor = Color.PaleVioletRed;
                if (!Information.IsNothing(ApptBook)) {
                    ApptBook.barbtnitmSyncAppts.Appearance.ForeColor = Color.Red;
                }
            } else {
                // DateAndTime.Now.ToString() formats the time with the current culture, and that
                // text is what the status bar displays.
                MySettings.Default.LastSyncDateTime = DateAndTime.Now.ToString();
                statBarLastUpdate1.EditValue = "Last Sync: " + MySettings.Default.LastSyncDateTime;
                txtLastUpdate.Appearance.BackColor = Color.LightGreen;
                if (!Information.IsNothing(ApptBook)) {
                    ApptBook.barbtnitmSyncAppts.Appearance.ForeColor = Color.Green;
                }
            }
        }

        /// <summary>
        /// Stores the timespan as an int default in settings, then switches the open appointment
        /// book's view. The IsToday value is passed straight through.
        /// </summary>
        public void UpdateSchedular(ApplicationEnums.CalendarTimespan Timespan, bool IsToday)
        {
            MyApplication.MPS.CalendarTimespanDefault = (int)Timespan;
            ApptBook.ChangeCalendarView((int)Timespan, IsToday);
        }

        /// <summary>
        /// Invoke blocks the calling thread until UpdateSyncUI_1 finishes on the UI thread. Any
        /// exception, such as a missing or disposed window handle, is discarded, so the caller
        /// carries on without the status being updated.
        /// </summary>
        public void UpdateSyncUI(bool SyncRequired)
        {
            try {
                Invoke(new UpdateSyncUIDelegate(UpdateSyncUI_1), SyncRequired);
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception exception = ex;
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Shared status-bar writer. It acts only if RibbonControl1 sits on a form. From another
        /// thread it marshals the message through the UpdateStatusBar delegate to UpdateSB; on the
        /// UI thread it sets statBarLeft.Caption directly. Exceptions are discarded.
        /// </summary>
        private void UpdateUI(string message)
        {
            try {
                if (!Information.IsNothing(RibbonControl1.FindForm())) {
                    if (RibbonControl1.FindForm().InvokeRequired) {
                        UpdateStatusBar d = new UpdateStatusBar(UpdateSB);
                        Invoke(d, new object[]{ message });
                    } else {
                        this.statBarLeft.Caption = message;
                    }
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            } finally {
                // Pumps pending messages so the new caption can paint while the UI thread is busy.
                // This also lets other queued events run re-entrantly at this point.
                Application.DoEvents();
            }
        }

        /// <summary>
        /// ISyncView and IGCal both declare UpdateUI(string), so each gets an explicit
        /// implementation routed to the same private method.
        /// </summary>
        void ISyncView.UpdateUI(string message)
        {
            UpdateUI(message);
        }
        
        void IGCal.UpdateUI(string message)
        {
            UpdateUI(message);
        }

        /// <summary>
        /// Binds the presenter's maintenance items to the tree list. The empty DataMember binds the
        /// collection itself. BeginSort and EndSort wrap the sort change so it is applied once.
        /// </summary>
        protected void LoadDataMaintenanceLinks()
        {
            XPCollection<MaintenanceItems> xPCollection = presenter.FillMaintenanceItems();
            treelistDataMaintenance.DataSource = xPCollection;
            treelistDataMaintenance.DataMember = "";
            treelistDataMaintenance.BeginSort();
            treelistDataMaintenance.Columns["MaintenanceItemDescription"].SortOrder = SortOrder.Ascending;
            treelistDataMaintenance.EndSort();
        }

        /// <summary>
        /// Rebuilds the children of the "Custom Reports" node from all ReportDefinition records,
        /// read through a new UnitOfWork on the default data layer. The tree must already contain a
        /// node whose Reports field is "Custom Reports". BeginUnboundLoad and EndUnboundLoad
        /// suspend tree updates while nodes are cleared and added.
        /// </summary>
        internal void LoadCustomReports()
        {
            using (UnitOfWork unitOfWork = new UnitOfWork(XpoDefault.DataLayer)) {
                using (XPCollection<ReportDefinition> xPCollection = new XPCollection<ReportDefinition>(unitOfWork)) {
                    treelistReports.BeginUnboundLoad();
                    SortingCollection sortingCollection = new SortingCollection();
                    // Sorting is set before enumeration, so nodes are appended in ascending
                    // ReportName order.
                    sortingCollection.Add(new SortProperty("ReportName", SortingDirection.Ascending));
                    xPCollection.Sorting = sortingCollection;
                    treelistReports.FindNodeByFieldValue("Reports", "Custom Reports").Nodes.Clear();
                    IEnumerator enumerator = xPCollection.GetEnumerator();
                    try {
                        for (; enumerator.MoveNext(); ) {
                            ReportDefinition reportDefinition = (ReportDefinition)enumerator.Current;
                            TreeListNode parentNode = treelistReports.FindNodeByFieldValue("Reports", "Custom Reports");
                            // Each node holds the report name and a key built from the ID. For
                            // example, ID 42 gives "REPORT-42".
                            treelistReports.AppendNode(new object[] { reportDefinition.ReportName, "REPORT-" + Conversions.ToString(reportDefinition.ID) }, parentNode);
                        }
                    } finally {
                        // Same disposal that foreach would perform on an enumerator that
                        // implements IDisposable.
                        if (enumerator is IDisposable) {
                            (enumerator as IDisposable).Dispose();
                        }
                    }
                    treelistReports.EndUnboundLoad();
                }
            }
        }

        /// <summary>
        /// Passes the check straight to the sync component held in _mPSync.
        /// </summary>
        public bool CanConnectToWebSyncDB()
        {
            return _mPSync.CanConnectToWebSyncDB();
        }

        /// <summary>
        /// Asks for a target in a save dialog opened in My Documents, then writes the grid as
        /// comma-separated text. Any failure in the dialog or the export is shown in a message box,
        /// and the dialog is always disposed.
        /// </summary>
        public static void ExportReportToCSV(GridView theGridView, string initialFilename)
        {
            SaveFileDialog saveExportDlg = new SaveFileDialog();
            try {
                saveExportDlg.Title = "Save to location...";
                saveExportDlg.AddExtension = true;
                saveExportDlg.DefaultExt = "csv";
                saveExportDlg.FileName = initialFilename;
                saveExportDlg.InitialDirectory = MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments;
                saveExportDlg.Filter = "Comma Delimited (*.csv)|*.csv";
                if (saveExportDlg.ShowDialog() == DialogResult.OK && !string.IsNullOrEmpty(saveExportDlg.FileName)) {
                    // The path is rebuilt from the chosen folder and base name, so the written
                    // file always ends in .csv. For example, C:\Docs\report.txt is written as
                    // C:\Docs\report.csv. Text is encoded with Encoding.Default.
                    theGridView.ExportToCsv(string.Format("{0}\\{1}.csv", Path.GetDirectoryName(saveExportDlg.FileName), Path.GetFileNameWithoutExtension(saveExportDlg.FileName)), new CsvExportOptions(",", System.Text.Encoding.Default));
                    // Because && short-circuits, the "open now" prompt is never shown when
                    // MPLiveHosted is set. Only a Yes answer launches the file with its associated
                    // program.
                    if (!MySettings.Default.MPLiveHosted && (global::DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("{0} export completed{1} Open the file now?", saveExportDlg.FileName, Constants.vbCrLf), "Export Finished", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)) {
                        Process.Start(saveExportDlg.FileName);
                    }

                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                var ex2 = ex;
                XtraMessageBox.Show(ex2.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                ProjectData.ClearProjectError();
            } finally {
                saveExportDlg.Dispose();
            }
        }

        /// <summary>
        /// PreferredExcelSaveType chooses the format: "xlsx" in any letter case gives .xlsx, and
        /// any other value gives legacy .xls. The dialog filter, the extension and the export call
        /// all follow this choice. Errors are reported the same way as in the CSV export.
        /// </summary>
        public static void ExportReportToExcel(GridView theGridView, string initialFilename,XlsxExportOptionsEx optionExport = null)
        {
            string excelDefaultSaveAs = MyApplication.MPS.PreferredExcelSaveType;
            SaveFileDialog saveExportDlg = new SaveFileDialog();
            try {
                saveExportDlg.Title = "Save to location...";
                saveExportDlg.AddExtension = true;
                saveExportDlg.DefaultExt = excelDefaultSaveAs.ToLower();
                saveExportDlg.FileName = initialFilename;
                saveExportDlg.InitialDirectory = MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments;
                if (excelDefaultSaveAs.ToLower().Equals("xlsx")) {
                    saveExportDlg.Filter = "Excel files 2007-above (*.xlsx)|*.xlsx";
                } else {
                    saveExportDlg.Filter = "Excel files 2000 (*.xls)|*.xls";
                }
                if (saveExportDlg.ShowDialog() == DialogResult.OK && !string.IsNullOrEmpty(saveExportDlg.FileName)) {
                    if (excelDefaultSaveAs.ToLower().Equals("xlsx")) {
                        // When the caller passes no options, the defaults export cell values as a
                        // single WYSIWYG file. Caller-supplied options are used unchanged.
                        if (optionExport == null) {
                            optionExport = new XlsxExportOptionsEx();
                            optionExport.TextExportMode = TextExportMode.Value;
                            optionExport.ExportMode = XlsxExportMode.SingleFile;
                            optionExport.ExportType = DevExpress.Export.ExportType.WYSIWYG;
                        }
                        theGridView.ExportToXlsx(string.Format("{0}\\{1}.xlsx", Path.GetDirectoryName(saveExportDlg.FileName), Path.GetFileNameWithoutExtension(saveExportDlg.FileName)), optionExport);
                    } else {
                        // The .xls branch does not use optionExport at all. As with CSV, the
                        // extension is forced onto the chosen base name.
                        theGridView.ExportToXls(string.Format("{0}\\{1}.xls", Path.GetDirectoryName(saveExportDlg.FileName), Path.GetFileNameWithoutExtension(saveExportDlg.FileName)));
                    }

                    if (!MySettings.Default.MPLiveHosted && (global::DevExpress.XtraEditors.XtraMessageBox.Show(string.Format("{0} export completed{1} Open the file now?", saveExportDlg.FileName, Constants.vbCrLf), "Export Finished", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)) {
                        Process.Start(saveExportDlg.FileName);
                    }
                }
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                var ex2 = ex;
                XtraMessageBox.Show(ex2.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                ProjectData.ClearProjectError();
            } finally {
                saveExportDlg.Dispose();
            }
        }

        /// <summary>
        /// Returns the flag kept by SetGoogleSyncInProgress.
        /// </summary>
        public bool GetGoogleSyncInProgress()
        {
            return _googleSyncInProgress;
        }

        /// <summary>
        /// Pins the find panel open without a close button, hides the auto-filter row and clears
        /// any active filter. Column filtering stays allowed through AllowFilter.
        /// </summary>
        public static void GridShowFindPanelAndDisableFilters(GridView theGrid)
        {
            theGrid.OptionsFind.AlwaysVisible = true;
            theGrid.OptionsFind.ShowCloseButton = false;
            theGrid.OptionsCustomization.AllowFilter = true;
            theGrid.OptionsView.ShowAutoFilterRow = false;
            theGrid.ActiveFilter.Clear();
        }

        /// <summary>
        /// Applies the GridView overload to every GridView in the control's ViewCollection. Views
        /// of any other type are skipped.
        /// </summary>
        public static void GridShowFindPanelAndDisableFilters(GridControl theGridControl)
        {
            IEnumerator enumerator = theGridControl.ViewCollection.GetEnumerator();
            try {
                for (; enumerator.MoveNext(); ) {
                    BaseView baseView = (BaseView)enumerator.Current;
                    if (baseView as GridView != null) {
                        GridShowFindPanelAndDisableFilters((GridView)baseView);
                    }
                }
            } finally {
                if (enumerator is IDisposable) {
                    (enumerator as IDisposable).Dispose();
                }
            }
        }

        /// <summary>
        /// Binds the shared lookup editors to the lists passed in. ddLocationsActive is the
        /// exception: it is bound from the form's LocationList member, so it shows whatever that
        /// member holds at call time.
        /// </summary>
        public void LoadPersistentRepositoryLookups(XPCollection<Locations> LocationListAll, XPView UserListAll, XPView UserListActive, XPCollection<ConsultationPermission> ConsultationPermissionsList, XPCollection<HistoryPermission> HistoryPermissionsList, XPCollection<DocumentPermission> DocumentPermissionsList)
        {
            ddUsersAll.DataSource = UserListAll;
            ddUsersActive.DataSource = UserListActive;
            ddLocationsAll.DataSource = LocationListAll;
            ddLocationsActive.DataSource = LocationList;
            ddConsulationPermissions.DataSource = ConsultationPermissionsList;
            ddHistoryPermissions.DataSource = HistoryPermissionsList;
            ddDocumentPermissions.DataSource = DocumentPermissionsList;
        }

        /// <summary>
        /// Each call opens a new MDI child viewer tagged "PDF". The viewer is shown and brought to
        /// front before the file and client are loaded into it.
        /// </summary>
        public void LoadPDF(string fileLocation,Guid ClientGuid)
        {
            MPPDFViewer PDFViewer = new MPPDFViewer();
            PDFViewer.MdiParent = this;
            PDFViewer.Tag = "PDF";
            PDFViewer.Show();
            PDFViewer.BringToFront();
            PDFViewer.LoadPDF(fileLocation, ClientGuid);
        }

        /// <summary>
        /// Does nothing when no notifier exists. Otherwise it records the last update time, passing
        /// the current online state.
        /// </summary>
        public void SetAppointmentsLastUpdated()
        {
            if (!Information.IsNothing(apptRefreshRequiredNotifier)) {
                apptRefreshRequiredNotifier.UpdateRegistryWithLastAppointmentUpdateTime(MyApplication.Online);
            }
        }

        /// <summary>
        /// Keeps the appointment book's iCal export button in step with its ExportCount. A false
        /// value decrements the count. At zero or below the button is enabled and the flag takes
        /// the given value; otherwise the button is disabled and the flag is forced true. Example:
        /// count 2, then false leaves 1 with the button disabled; a second false leaves 0,
        /// re-enables the button and clears the flag. If the appointment book is not open, nothing
        /// changes, including the flag.
        /// </summary>
        public void SetGoogleSyncInProgress(bool value)
        {
            if ((AppointmentBookView)MyProject.Application.OpenForms["AppointmentBookView"] != null) {
                if (!value) {
                    ((AppointmentBookView)MyProject.Application.OpenForms["AppointmentBookView"]).ExportCount -= 1;
                }
                if (((AppointmentBookView)MyProject.Application.OpenForms["AppointmentBookView"]).ExportCount <= 0) {
                    ((AppointmentBookView)MyProject.Application.OpenForms["AppointmentBookView"]).barbtnitmiCalExport.Enabled = true;
                    _googleSyncInProgress = value;
                    return;
                }
                ((AppointmentBookView)MyProject.Application.OpenForms["AppointmentBookView"]).barbtnitmiCalExport.Enabled = false;
                _googleSyncInProgress = true;
            }
        }

        /// <summary>
        /// If a refresh was requested and the book is open, runs its SyncCompleted on the UI thread
        /// and clears the request. After that it always invokes UpdateLastSyncDateTime. If the
        /// first Invoke throws, the request stays set and the time update is skipped, because the
        /// exception is discarded.
        /// </summary>
        public void SyncCompleted()
        {
            try {
                if (RefreshAppointmentBook && !Information.IsNothing(ApptBook)) {
                    SyncProcessCompleteAppts d = new SyncProcessCompleteAppts(ApptBook.SyncCompleted);
                    Invoke(d);
                    RefreshAppointmentBook = false;
                }
                SyncProcessComplete d2 = new SyncProcessComplete(UpdateLastSyncDateTime);
                Invoke(d2);
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception exception = ex;
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Exposes the application-wide settings object itself, not a snapshot.
        /// </summary>
        public vellaLix.MPPresenter.MPSettings Settings {
            get {
                MPSettings result;
                result = MyApplication.MPS;
                return result;
            }
        }

        /// <summary>
        /// Read from settings on each access.
        /// </summary>
        public string SiteReference {
            get {
                string result;
                result = MyApplication.MPS.TyroSiteReference;
                return result;
            }
        }

        /// <summary>
        /// Plain flag; nothing in this class acts when it changes.
        /// </summary>
        public bool SyncInProgress {
            get { return _SyncInProgress; }
            set { _SyncInProgress = value; }
        }

        /// <summary>
        /// Event handlers are attached and fields are filled from MyApplication.MPS and CurrentUser
        /// before InitializeComponent, so both must be set before construction. _userDir is
        /// UserFiles joined with the user ID; for example, ID 7 gives "&lt;UserFiles&gt;\7".
        /// </summary>
        public MainForm()
        {
            this.Shown += new System.EventHandler(MainForm_Shown);
            this.KeyDown += new System.Windows.Forms.KeyEventHandler(MainForm_KeyDown);
            this.Load += new System.EventHandler(MainForm_Load);
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(MainForm_FormClosing);
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(MainForm_FormClosed);
            _userDir = Path.Combine(MyApplication.MPS.UserFiles, Conversions.ToString(MyApplication.CurrentUser.UserID));
            presenter = null;
            _NotificationID = Guid.Empty;
            arMRUClientList = null;
            arMRUTransactionList = null;
            ShutDownOnClose = false;
            _countryCode = MyApplication.MPS.CountryCode;
            _practiceName = MyApplication.MPS.PracticeName;
            _userName = MyApplication.CurrentUser.UserFirstLastName;
            mbsUpdateRequired = "";
            InitializeComponent();
            // A process-wide static, set again each time a MainForm is constructed.
            SimplePopupBaseForm.ForceRemotingCompatibilityMode = true;

            // In low-graphics mode, global options are initialised and skin selection is disabled.
            // Otherwise the bonus skins are registered so the skin gallery can offer them.
            if (MyApplication.MPS.LowGraphicsMode) {
                MyApplication.InitGlobalOptions();
                pgeSkins.Enabled = false;
                SkinRibbonGalleryBarItem1.Enabled = false;
            } else {
                DevExpress.UserSkins.BonusSkins.Register();
            }
            // The form is kept hidden while LoadSystem restores its state.
            Visible = false;
            LoadSystem();
        }

        /// <summary>
        /// Gets or sets the Main Form Ribbon Control
        /// </summary>
        /// <returns>Ribbon Control </returns>
        public RibbonControl MainFormRibbonControl {
            get { return RibbonControl1; }
            set { RibbonControl1 = value; }
        }

        /// <summary>
        /// Sets the sync-installed flag and shows the test-form button only under an attached
        /// debugger. It restores the client tab saved in the registry: an exact, case-sensitive
        /// match of tbpPrevAppt.Name selects that tab, any other non-empty value selects the MRU
        /// tab, and an empty value keeps the designer default.
        /// </summary>
        private void LoadSystem()
        {
            _isSyncInstalled = MyApplication.MPS.ComputerSyncs;
            if (Debugger.IsAttached) {
                barbtnitmTestForm.Visibility = BarItemVisibility.Always;
            } else {
                barbtnitmTestForm.Visibility = BarItemVisibility.Never;
            }
            string getValue = Conversions.ToString(MyProject.Computer.Registry.CurrentUser.GetValue(regKeyMainClientTab, ""));
            if ((!string.IsNullOrEmpty(getValue))) {
                if (Operators.CompareString(getValue, tbpPrevAppt.Name, false) == 0) {
                    tbpClientNav.SelectedTabPage = tbpPrevAppt;
                } else {
                    tbpClientNav.SelectedTabPage = tbpClientMRU;
                }
            }
            // The embedded reminder text is turned into bytes with Encoding.Default and loaded as
            // RTF in the simple view.
            MemoryStream reminderInformationEmbedded = new MemoryStream(System.Text.Encoding.Default.GetBytes(global::vellaLix.UI.My.Resources.Resources.RemindersHowTo));
            RichEditControl1.ActiveViewType = RichEditViewType.Simple;
            RichEditControl1.LoadDocument(reminderInformationEmbedded, DocumentFormat.Rtf);
       }

        /// <summary>
        /// F1 opens help and stops. Ctrl+F and Ctrl+S are tested separately, and each triggers its
        /// own action.
        /// </summary>
        private void MainForm_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.F1) {
                GetHelp();
                return;
            }
            if (e.Control && e.KeyCode == Keys.F) {
                FindClient();
            }
            if (e.Control && e.KeyCode == Keys.S) {
                OpenSettings();
            }
        }

        /// <summary>
        /// Launches MPSettings.exe from the application's startup folder. If the launch fails, for
        /// example because the file is missing, the user sees a message and no exception
        /// propagates.
        /// </summary>
        private void OpenSettings()
        {
            string PathToCredentialFile = Application.StartupPath;
            try {
                Process.Start(Path.Combine(PathToCredentialFile, "MPSettings.exe"));
            } catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception exception = ex;
                MessageBox.Show("Clinic Suite was Unable to find MPSettings.exe \r\nPlease contact Support", "Clinic Suite", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }
        }
    }
}

/*
 * Main ribbon MDI window that opens child forms and reports, gates most of them behind numeric
 * permission checks through PermittedToRun, and acts as the view for several presenter and adapter
 * interfaces. EFT work goes through a lazily created TAdapter, which reports back through
 * TyroError, TyroReceipt and TyroTransactionCompleted. TyroTransactionCompleted passes the status
 * to the open PaymentProcessing or RefundProcessing form and then discards the adapter. The
 * reconciliation methods fetch XML reports through EFTPOSReports and deserialize them into report
 * data types. A background worker runs the updater in check-only mode and shows a tray balloon
 * when the exit code signals an update, while several private properties rewire event handlers
 * whenever their control or timer is replaced.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using System.Xml.Serialization;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using DevExpress.XtraReports.UI;

namespace vellaLix.UI
{
    public partial class MainForm : DevExpress.XtraBars.Ribbon.RibbonForm, vellaLix.MPPresenter.IMain, MPSync.ISyncView, MPGCal.IGCal, TelriRa.ITyro
    {
        /// <summary>
        /// Static constructor: OKToClose starts true before any instance exists, so closing is
        /// allowed until other code clears it; RemoveCloseDownHandlers sets it back to true.
        /// </summary>
        static MainForm()
        {
            OKToClose = true;
        }

        /// <summary>
        /// Lazily created adapter: reading TAdapter while the backing field is empty builds a new
        /// EFTPOS bound to this form, so the first read after TyroTransactionCompleted clears it
        /// gets a fresh adapter.
        /// </summary>
        public TelriRa.EFTPOS TAdapter
        {
            get
            {
                if (Information.IsNothing(_tAdapter))
                {
                    // TyroAdapterCreate assigns through the setter, which fills _tAdapter before
                    // the return below reads it.
                    TyroAdapterCreate();
                }
                return _tAdapter;
            }

            set
            {
                _tAdapter = value;
            }
        }

        internal void TyroAdapterCreate()
        {
            // Passing this makes the form the target of the adapter's error, receipt, version and
            // completion callbacks.
            TAdapter = new TelriRa.EFTPOS(this);
        }

        public void TyroError(string Message)
        {
            DevExpress.XtraEditors.XtraMessageBox.Show(Message, "Tyro EFT Error Details", MessageBoxButtons.OK, MessageBoxIcon.Error);
        }

        public void TyroReceipt(string Message)
        {
            DevExpress.XtraEditors.XtraMessageBox.Show(Message, "Tyro EFT Transaction Details", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
        }

        public void TyroTransactionCompleted(string Status, string Message)
        {
            // MsgBox is modal, so the status is passed on to the processing form only after the
            // user dismisses the message.
            Interaction.MsgBox(Message, MsgBoxStyle.OkOnly);
            // TType picks which open form gets the status: "p" goes to
            // PaymentProcessing.PaymentComplete and "r" to RefundProcessing.RefundComplete. Any
            // other value, or null (mapped to empty by ??), goes nowhere.
            switch (TAdapter.TType ?? "")
            {
                case "p":
                    {
                        var d = new EFTComplete((vellaLix.UI.My.MyProject.Application.OpenForms["PaymentProcessing"] as PaymentProcessing).PaymentComplete);
                        // Invoke runs the delegate on this form's UI thread; the string array
                        // serves as the argument array, so Status arrives as the single parameter.
                        Invoke(d, new string[] { Status });
                        break;
                    }

                case "r":
                    {
                        var d = new EFTComplete((vellaLix.UI.My.MyProject.Application.OpenForms["RefundProcessing"] as RefundProcessing).RefundComplete);
                        Invoke(d, new string[] { Status });
                        break;
                    }
            }

            // Clearing the adapter ends this transaction's instance; the next TAdapter read
            // creates a new one.
            TAdapter = null;
        }

        public void VersionNumber(string Message)
        {
            DevExpress.XtraEditors.XtraMessageBox.Show(Message, "Tyro EFT Version Details", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
        }

        /// <summary>
        /// Returns the parsed reconciliation detail, or null when permission is refused, the date
        /// dialog is cancelled, or fetching or parsing fails; errors are shown to the user first.
        /// </summary>
        public TelriRa.reconciliationdetail GetTyroReconcilliationDetail(DateTime RecoDate, string MID)
        {
            TelriRa.reconciliationdetail GetTyroReconcilliationDetailRet = default;
            if (!PermittedToRun(1015))
                return GetTyroReconcilliationDetailRet;
            // The previous cursor is kept so the finally block restores it on every exit,
            // including the early return on cancel.
            var tCursor = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                string mID = MID;
                DateTime selDate = RecoDate;
                // DateTime.MinValue stands for no date given. The user then picks a date from the
                // last seven days, and the merchant ID chosen in the dialog replaces the MID
                // argument too.
                if (Information.IsNothing(selDate) || selDate.Equals(DateTime.MinValue))
                {
                    var dSelector = new DateSelector("Please select a date within the last 7 days", DateAndTime.DateAdd(DateInterval.Day, -7d, DateAndTime.Today), DateAndTime.Today);
                    dSelector.StartPosition = FormStartPosition.CenterParent;
                    dSelector.ShowDialog();
                    if (dSelector.DialogResult == DialogResult.OK)
                    {
                        mID = dSelector.MerchantID;
                        selDate = dSelector.SelectedDate;
                    }
                    else
                    {
                        return GetTyroReconcilliationDetailRet;
                    }
                }

                var r = new TelriRa.EFTPOSReports();
                // The report is requested for the merchant, the terminal ID from application
                // settings, and the date as eight digits: year, then month, then day.
                string XMLReport = r.ReconcilliationDetailReport(mID, My.MyApplication.MPS.TyroTerminalID, Strings.Format(selDate, "yyyyMMdd"));
                var s = new XmlSerializer(typeof(TelriRa.reconciliationdetail));
                var tR = new StringReader(XMLReport);
                TelriRa.reconciliationdetail result = null;
                // Parse failures are caught here so the user sees the message while result stays
                // null; the reader is closed either way.
                try
                {
                    result = (TelriRa.reconciliationdetail)s.Deserialize(tR);
                }
                catch (Exception ex)
                {
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error getting Summary Report", MessageBoxButtons.OK);
                }
                finally
                {
                    tR.Close();
                }

                GetTyroReconcilliationDetailRet = result;
            }
            catch (Exception ex)
            {
                // Failures while fetching the report land here and make the method return null.
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error getting Detail Report", MessageBoxButtons.OK);
                GetTyroReconcilliationDetailRet = null;
            }
            finally
            {
                Cursor.Current = tCursor;
            }

            return GetTyroReconcilliationDetailRet;
        }

        /// <summary>
        /// Same flow as GetTyroReconcilliationDetail for the summary report, except that parse
        /// errors also go to the single outer catch, which shows them and returns null.
        /// </summary>
        public TelriRa.reconciliationsummary GetTyroReconcilliationSummary(DateTime RecoDate, string MID)
        {
            TelriRa.reconciliationsummary GetTyroReconcilliationSummaryRet = default;
            if (!PermittedToRun(1015))
                return GetTyroReconcilliationSummaryRet;
            var tCursor = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                string mID = MID;
                DateTime selDate = RecoDate;
                if (Information.IsNothing(selDate) || selDate.Equals(DateTime.MinValue))
                {
                    var dSelector = new DateSelector("Please select a date within the last 7 days", DateAndTime.DateAdd(DateInterval.Day, -7d, DateAndTime.Today), DateAndTime.Today);
                    dSelector.StartPosition = FormStartPosition.CenterParent;
                    dSelector.ShowDialog();
                    if (dSelector.DialogResult == DialogResult.OK)
                    {
                        mID = dSelector.MerchantID;
                        selDate = dSelector.SelectedDate;
                    }
                    else
                    {
                        return GetTyroReconcilliationSummaryRet;
                    }
                }

                var r = new TelriRa.EFTPOSReports();
                string XMLReport = r.ReconcilliationSummaryReport(mID, My.MyApplication.MPS.TyroTerminalID, Strings.Format(selDate, "yyyyMMdd"));
                var s = new XmlSerializer(typeof(TelriRa.reconciliationsummary));
                var tR = new StringReader(XMLReport);
                TelriRa.reconciliationsummary result = (TelriRa.reconciliationsummary)s.Deserialize(tR);
                tR.Close();
                GetTyroReconcilliationSummaryRet = result;
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error getting Detail Report", MessageBoxButtons.OK);
                GetTyroReconcilliationSummaryRet = null;
            }
            finally
            {
                Cursor.Current = tCursor;
            }

            return GetTyroReconcilliationSummaryRet;
        }

        /// <summary>
        /// Menu-driven variant: it always asks for a date and merchant, then shows the parsed
        /// summary in a ribbon print preview instead of returning it. It checks a different
        /// permission number than the public overloads.
        /// </summary>
        private void GetTyroReconcilliationSummary()
        {
            if (!PermittedToRun(1014))
                return;
            var tCursor = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                var dSelector = new DateSelector("Please select a date within the last 7 days", DateAndTime.DateAdd(DateInterval.Day, -7d, DateAndTime.Today), DateAndTime.Today);
                dSelector.StartPosition = FormStartPosition.CenterParent;
                dSelector.ShowDialog();
                // Cancelling the dialog returns here; the finally still restores the cursor.
                if (dSelector.DialogResult != DialogResult.OK)
                    return;
                var r = new TelriRa.EFTPOSReports();
                string XMLReport = r.ReconcilliationSummaryReport(dSelector.MerchantID, My.MyApplication.MPS.TyroTerminalID, Strings.Format(dSelector.SelectedDate, "yyyyMMdd"));
                var s = new XmlSerializer(typeof(TelriRa.reconciliationsummary));
                var tR = new StringReader(XMLReport);
                TelriRa.reconciliationsummary SummaryDetails = (TelriRa.reconciliationsummary)s.Deserialize(tR);
                tR.Close();
                var ReconcilliationSummaryReport1 = new TelriRa.ReconcilliationSummaryReport();
                // The deserialized summary becomes the report's data source before the preview
                // opens.
                ReconcilliationSummaryReport1.SetReportDataSource(SummaryDetails);
                ReconcilliationSummaryReport1.ShowRibbonPreview();
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message + "\r\n" + ex.StackTrace, "Error getting summary Report", MessageBoxButtons.OK);
            }
            finally
            {
                Cursor.Current = tCursor;
            }
        }

        /// <summary>
        /// Opens the daily reconciliation window as an MDI child tagged REPORT, the same tag the
        /// other report windows here use.
        /// </summary>
        private void GetTyroReconcilliationDetailReport()
        {
            if (!PermittedToRun(1015))
                return;
            var tCursor = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                var f = new EFTDailyReconciliation() { MdiParent = this, Tag = "REPORT" };
                f.Show();
                f.BringToFront();
                // The logo is set on the tabbed MDI manager's selected page, so this must come
                // after Show and BringToFront put the new child in front.
                XtraTabbedMdiManager1.SelectedPage.Image = vellaLix.UI.My.Resources.Resources.Tyro_logo_orange_16x16;
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show($"Error retrieving Tyro Detail Report.{'\r'}{'\n'}{ex.Message}", "Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            finally
            {
                Cursor.Current = tCursor;
            }
        }

        /// <summary>
        /// Adds or removes the delivery report entry in the reports tree list, matching the entry
        /// by its caption in the Reports column.
        /// </summary>
        internal void EnableVelviTia(bool enabled)
        {
            if (enabled == false)
            {
                treelistReports.Nodes.Remove(treelistReports.FindNodeByFieldValue("Reports", "VelviTia Delivery Report"));
            }
            else
            {
                // The existence check stops a second node from being added when enabled is passed
                // true repeatedly.
                if (Information.IsNothing(treelistReports.FindNodeByFieldValue("Reports", "VelviTia Delivery Report")))
                {
                    // The node values are the caption and the key MODeliveryReport; 185 is used as
                    // both the image and the selected image index.
                    treelistReports.AppendNode(new object[]
                    {
                            "VelviTia Delivery Report",
                            "MODeliveryReport"
                    }, -1, 185, 185, -1);
                    // The appended node starts at the end, and sorting ascending by Reports moves
                    // it into alphabetical position.
                    treelistReports.BeginSort();
                    treelistReports.Columns["Reports"].SortOrder = SortOrder.Ascending;
                    treelistReports.EndSort();
                }
            }
        }

        /// <summary>
        /// Asks the presenter to reload its lookup data.
        /// </summary>
        internal void ReloadLookups()
        {
            presenter.LoadLookups();
        }

        /// <summary>
        /// Allows an immediate close: sets OKToClose and detaches the FormClosed and FormClosing
        /// handlers so they no longer run.
        /// </summary>
        public void RemoveCloseDownHandlers()
        {
            OKToClose = true;
            FormClosed -= MainForm_FormClosed;
            FormClosing -= MainForm_FormClosing;
        }

        /// <summary>
        /// Event-wired property: assigning a new item detaches navbaritmNDISExport_LinkClicked from
        /// the old item and attaches it to the new one, and assigning null leaves nothing wired.
        /// Synchronized locks the setter on this instance.
        /// </summary>
        private DevExpress.XtraNavBar.NavBarItem navbaritmNDISExport
        {
            get => _navbaritmNDISExport;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraNavBar.NavBarLinkEventHandler value1 = navbaritmNDISExport_LinkClicked;
                if (_navbaritmNDISExport != null)
                {
                    _navbaritmNDISExport.LinkClicked -= value1;
                }

                _navbaritmNDISExport = value;
                if (_navbaritmNDISExport != null)
                {
                    _navbaritmNDISExport.LinkClicked += value1;
                }
            }
        }

        /// <summary>
        /// Same rewiring pattern for the update icon's balloon click and close handlers, so an icon
        /// assigned after an update check gets them.
        /// </summary>
        private NotifyIcon notifyiconUpdate
        {
            get => _notifyiconUpdate;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = notifyiconUpdate_BalloonTipClicked;
                EventHandler value2 = notifyiconUpdate_BalloonTipClosed;
                if (_notifyiconUpdate != null)
                {
                    _notifyiconUpdate.BalloonTipClicked -= value1;
                    _notifyiconUpdate.BalloonTipClosed -= value2;
                }

                _notifyiconUpdate = value;
                if (_notifyiconUpdate != null)
                {
                    _notifyiconUpdate.BalloonTipClicked += value1;
                    _notifyiconUpdate.BalloonTipClosed += value2;
                }
            }
        }

        /// <summary>
        /// Same rewiring pattern for the MBS icon's balloon click and close handlers.
        /// </summary>
        private NotifyIcon notifyiconMBS
        {
            get => _notifyiconMBS;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = notifyiconMBS_BalloonTipClicked;
                EventHandler value2 = notifyiconMBS_BalloonTipClosed;
                if (_notifyiconMBS != null)
                {
                    _notifyiconMBS.BalloonTipClicked -= value1;
                    _notifyiconMBS.BalloonTipClosed -= value2;
                }

                _notifyiconMBS = value;
                if (_notifyiconMBS != null)
                {
                    _notifyiconMBS.BalloonTipClicked += value1;
                    _notifyiconMBS.BalloonTipClosed += value2;
                }
            }
        }

        /// <summary>
        /// Same pattern: the Tick handler follows whichever timer instance is assigned.
        /// </summary>
        private System.Windows.Forms.Timer UpdateCheckTimer
        {
            get => _UpdateCheckTimer;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = UpdateCheckTimer_Tick;
                if (_UpdateCheckTimer != null)
                {
                    _UpdateCheckTimer.Tick -= value1;
                }

                _UpdateCheckTimer = value;
                if (_UpdateCheckTimer != null)
                {
                    _UpdateCheckTimer.Tick += value1;
                }
            }
        }

        /// <summary>
        /// Same pattern as the update timer, but public and virtual.
        /// </summary>
        public virtual System.Windows.Forms.Timer NotificationTimer
        {
            get => _NotificationTimer;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value1 = NotificationTimer_Tick;
                if (_NotificationTimer != null)
                {
                    _NotificationTimer.Tick -= value1;
                }

                _NotificationTimer = value;
                if (_NotificationTimer != null)
                {
                    _NotificationTimer.Tick += value1;
                }
            }
        }

        /// <summary>
        /// Runs on the worker thread: starts the updater in check-only mode and stores its exit
        /// code in UpdateCheckResult for RunWorkerCompleted to read.
        /// </summary>
        private void _bgwUpdateCheck_DoWork(object sender, DoWorkEventArgs e)
        {
            // -1 means no result. It remains if the updater cannot be started, because a
            // Win32Exception such as a missing executable is swallowed below, or if the updater
            // runs past the timeout.
            UpdateCheckResult = -1;
            try
            {

                var process = Process.Start(Path.Combine(Application.StartupPath, "vellaLixUpdater.exe"), " -upGradeCheckOK -quickcheck -justcheck -noerr");
                // Waits at most 60000 ms (one minute); a process still running after that is
                // killed and its exit code is never read.
                process.WaitForExit(60000);
                if (!process.HasExited)
                {
                    process.Kill();
                }
                else
                {
                    UpdateCheckResult = process.ExitCode;
                }
            }
            catch (Win32Exception)
            {
            }
        }

        /// <summary>
        /// Runs after DoWork finishes; only exit code 2 is treated as an available update.
        /// </summary>
        private void _bgwUpdateCheck_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if (UpdateCheckResult == 2)
            {
                CheckForUpdatesHyperlink.Caption = "Update available";
                // DoEvents lets the changed hyperlink caption repaint before the icon is created.
                Application.DoEvents();
                // Assigning through the notifyiconUpdate property hooks the balloon click and
                // close handlers before the balloon is shown.
                notifyiconUpdate = new NotifyIcon();
                notifyiconUpdate.Icon = vellaLix.UI.My.Resources.Resources.bpa;
                notifyiconUpdate.Visible = true;
                // The balloon timeout argument is 60000 ms.
                notifyiconUpdate.ShowBalloonTip(60000, "Clinic Suite", "Update Available - click here to update", ToolTipIcon.Info);
            }

            // Clears the worker reference once its result has been handled.
            _bgwUpdateCheck = null;
        }

        private void barbtnitemClientImport_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // The country check runs before the permission check, so users outside Australia get
            // the restriction message without any permission check.
            if (My.MyApplication.MPS.CountryCode != CountryCodes.Australia)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Sorry: Client Import is only available for Australian customers at present\r\nPlease contact support@clinicvendor.example and we will assist you with your import", "Client Import  - Australia Only", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return;
            }

            if (!PermittedToRun(5007))
                return;
            {
                new ClientImport() { MdiParent = this }.Show();
            }
        }

        private void barbtnitmGettingStarted_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            {
                // Shown as a separate top-most window rather than an MDI child.
                new GettingStarted() { TopMost = true }.Show();
            }
        }

        private void barbtnitmPermissions_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // The permissions window opens only if PermittedToRun allows it.
            if (!PermittedToRun(5000))
                return;
            {
                new PermissionsManagement() { MdiParent = this }.Show();
            }
        }

        private void barbtnitmSyncFiles_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // Does nothing when no sync object exists.
            if (!Information.IsNothing(_mPSync))
            {
                _mPSync.SyncFiles();
            }
        }

        /// <summary>
        /// Starts a separate manager executable with the update argument and returns without
        /// waiting; start failures are shown in a message box.
        /// </summary>
        private static void CheckForUpdate()
        {
            try
            {
                Process.Start(Path.Combine(Application.StartupPath, "caltebexmanager.exe"), "update");
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, "Error starting the vellaLix Updater");
            }
        }

        private void CheckForUpdatesHyperlink_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
        {
            CheckForUpdate();
        }

        private void DateNavigator1_EditValueChanged(object sender, EventArgs e)
        {
            // While the mouse button is held on the navigator, value changes do not reload notes;
            // changes made while the flag is clear, for example by keyboard, call LoadNotes at
            // once.
            if (!_dateNavigatorProcessing)
            {
                LoadNotes();
            }
        }

        private void DateNavigator1_MouseDown(object sender, MouseEventArgs e)
        {
            // Set while a mouse press is in progress so that EditValueChanged skips reloading.
            _dateNavigatorProcessing = true;
        }

        private void DateNavigator1_MouseUp(object sender, MouseEventArgs e)
        {
            // Cleared on release; no reload happens here itself.
            _dateNavigatorProcessing = false;
        }

        /// <summary>
        /// Builds the report query, fills its placeholders by prompting the user, runs it and shows
        /// the rows in a CustomReportBase MDI child. A cancel or invalid input at any prompt stops
        /// before the query runs.
        /// </summary>
        private void GetCustomReport(string ReportName, string ReportID, string ReportSQL = "")
        {
            string sSQL = ReportSQL;
            // A non-empty ReportID means the query is stored in the database. Mid is one-based, so
            // the first seven characters are dropped and the rest must parse as a Guid, whose
            // stored query replaces ReportSQL.
            if (ReportID.Length > 0)                    // GUID has returned
            {
                string gReportID = Strings.Mid(ReportID, 8);
                Guid gRept = new Guid(gReportID);
                sSQL = GetCustomReportQueryString(gRept);
            }
            // Handle run string functions
            if (sSQL == null)
            {
                // A null query, such as a stored definition without query text, stops the report
                // here.
                DevExpress.XtraEditors.XtraMessageBox.Show("No valid Report Query String, Please enter it in Custom Reports Maintenance form.", "Invalid Query", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return;
            }

            // Placeholders are found case-insensitively: the lowered text is searched and
            // Regex.Replace uses IgnoreCase, so {StartDate} is replaced too.
            if (sSQL.ToLower().Contains("{startdate}"))
            {
                string inDate = Interaction.InputBox("Start date (dd-MM-yyyy)", ReportName);
                // An empty or unparsable entry aborts the report; this includes a cancelled
                // InputBox, which returns an empty string.
                if (inDate == string.Empty || !Information.IsDate(inDate))
                {
                    DevExpress.XtraEditors.XtraMessageBox.Show("No valid Start Date entered", "Invalid Query", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    return;
                }
                else
                {
                    // The entered date is reformatted as yyyy-MM-dd, so day-month-year input
                    // becomes year-month-day text, and every occurrence of the placeholder is
                    // replaced.
                    sSQL = Regex.Replace(sSQL, "{startdate}", Strings.Format(Conversions.ToDate(inDate), "yyyy-MM-dd"), RegexOptions.IgnoreCase);
                }
            }

            if (sSQL.ToLower().Contains("{enddate}"))
            {
                // The end date is handled the same way as the start date.
                string inDate = Interaction.InputBox("End date (dd-MM-yyyy)", ReportName);
                if (inDate == string.Empty || !Information.IsDate(inDate))
                {
                    DevExpress.XtraEditors.XtraMessageBox.Show("No valid End Date entered", "Invalid Query", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    return;
                }
                else
                {
                    sSQL = Regex.Replace(sSQL, "{enddate}", Strings.Format(Conversions.ToDate(inDate), "yyyy-MM-dd"), RegexOptions.IgnoreCase);
                }
            }

            if (sSQL.ToLower().Contains("{divgp}"))
            {
                // The value comes from a database option; when the option is unset, the "" default
                // replaces the placeholder with nothing.
                string divgp = CalteBex.Config.getDBOptionValue("DivisionOfGeneralPractice", "");
                sSQL = Regex.Replace(sSQL, "{divgp}", divgp, RegexOptions.IgnoreCase);
            }

            if (sSQL.ToLower().Contains("{userids}"))             // Need a list of practitioners
            {
                // The using block disposes the practitioner dialog; after OK, the selection is
                // read from PractitionersSelected.Practitioners.
                using (var frmPracList = new CustomReportPractitionerList())
                {
                    if (frmPracList.ShowDialog() == DialogResult.OK)
                    {
                        if (PractitionersSelected.Practitioners.Length > 0)
                        {
                            // The selection text is inserted verbatim in place of {userids}; an
                            // empty selection cancels the report.
                            sSQL = Regex.Replace(sSQL, "{userids}", PractitionersSelected.Practitioners, RegexOptions.IgnoreCase);
                        }
                        else
                        {
                            DevExpress.XtraEditors.XtraMessageBox.Show("No Practitioners Selected", "Report Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information);
                            return;
                        }
                    }
                    else
                    {
                        DevExpress.XtraEditors.XtraMessageBox.Show("User Cancelled process", "Report Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Information);
                        return;
                    }
                }
            }

            DataTable dtbl = null;
            try
            {
                dtbl = new vellaLix.MPPresenter.DataTableBuilder().GetDataTableReport(sSQL);
            }
            catch (Exception ex)
            {
                // Query errors show the database message and stack trace and end the method.
                DevExpress.XtraEditors.XtraMessageBox.Show($"Error getting data - database returned the following information:{ex.Message}{Environment.NewLine}{ex.StackTrace}", "Error retrieving data", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return;
            }

            // A null or zero-row result gets a warning instead of an empty report window.
            if (Information.IsNothing(dtbl) || dtbl.Rows.Count == 0)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("No data returned for the selected Report", "Custom Report - no data", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            else
            {
                var f = new CustomReportBase(ReportName, dtbl) { MdiParent = this };
                f.Show();
            }
        }

        /// <summary>
        /// Loads the stored query text for a report definition by its key, using a short-lived XPO
        /// unit of work on the default data layer; the unit of work and the collection are both
        /// disposed before returning.
        /// </summary>
        private string GetCustomReportQueryString(Guid ReportGUID)
        {
            string queryString;
            using (var unitOfWork = new DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer))
            {
                using (var xpCol = new DevExpress.Xpo.XPCollection<vellaLix.Data.ReportDefinition>(unitOfWork))
                {
                    // Lookup finds the ReportDefinition whose key equals ReportGUID.
                    var rDef = xpCol.Lookup(ReportGUID);
                    queryString = rDef.ReportQueryString;
                }
            }

            return queryString;
        }

        /// <summary>
        /// Opens the dashboard viewer as a REPORT-tagged MDI child; errors during construction or
        /// Show are shown to the user instead of thrown.
        /// </summary>
        private void GetDashboardViewer()
        {
            try
            {
                var f = new DashboardViewer() { MdiParent = this, Tag = "REPORT" };
                f.Show();
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show($"Error retrieving Dashboard Viewer.{'\r'}{'\n'}{ex.Message}", "Dashboard Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private void GetExpensesReport()
        {
            // After the permission check, a wait dialog covers report creation and is hidden in
            // the finally block whether or not creation fails.
            if (!PermittedToRun(1027))
                return;
            {
                try
                {
                    ShowNewWaitDialog("Generating report...");
                    var f = new ExpensesMasterReport() { MdiParent = this, Tag = "REPORT" };
                    f.Show();
                }
                catch (Exception ex)
                {
                    DevExpress.XtraEditors.XtraMessageBox.Show($"Error retrieving Expenses data.{'\r'}{'\n'}{ex.Message}", "Expenses Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
                }
                finally
                {
                    HideNewWaitDialog();
                }
            }
        }

        /// <summary>
        /// Returns the last appointment check start time as text, or "N/A" while it still holds
        /// DateTime.MinValue, which is treated here as never set.
        /// </summary>
        private string GetLastApptCheck()
        {
            string time;
            var dt = DateTime.MinValue;
            if (dt.Equals(lastApptCheckStartTime))
            {
                time = "N/A";
            }
            else
            {
                time = (lastApptCheckStartTime).ToString();
            }

            return time;
        }

        // Get Last Full Sync Time
        private string GetLastFullSync()
        {
            // Follows the same rule as GetLastApptCheck, using the full sync start time.
            string time;
            var dt = DateTime.MinValue;
            if (dt.Equals(lastFullSyncStartTime))
            {
                time = "N/A";
            }
            else
            {
                time = (lastFullSyncStartTime).ToString();
            }

            return time;
        }

        /// <summary>
        /// Opens the Medicare claim report after a permission check. There is no catch here, so
        /// failures propagate to the caller after the cursor is restored.
        /// </summary>
        private void GetMedicareClaimReport()
        {
            if (!PermittedToRun(1030))
                return;
            var tCursor = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                var f = new MedicareClaimReport() { MdiParent = this, Tag = "REPORT" };
                f.Show();
                f.BringToFront();
            }
            finally
            {
                Cursor.Current = tCursor;
            }
        }

        /// <summary>
        /// Opens the MedicareAuthGroups window as a REPORT-tagged MDI child with a wait cursor,
        /// restoring the previous cursor afterwards.
        /// </summary>
        private void GetMedicareAuthGroups()
        {
            var tCursor = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                var f = new MedicareAuthGroups() { MdiParent = this, Tag = "REPORT" };
                f.Show();
                f.BringToFront();
            }
            finally
            {
                Cursor.Current = tCursor;
            }
        }
    }
}

/*
 * Reconciles one day's EFT transactions recorded in the general ledger (left grid) against
 * externally supplied transaction detail for the same date and merchant ID (right grid). The
 * constructor wires the Load and FormClosing handlers, creates the presenter and fills the client
 * lookup. Load fills the merchant list, limits the date range and restores both grid layouts from
 * the registry. The Load button validates the inputs and fills both grids. The Reconcile button
 * clears earlier match colouring, matches rows by reference and amount, colours the rows green or
 * red, and writes Reconciled = 1 back for matched ledger rows. Closing the form saves both layouts
 * to the registry keys set in the constructor.
 */
using vellaLix.UI.My;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;
using vellaLix.MPPresenter;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraEditors;
using vellaLix.Data;
using DevExpress.XtraGrid;
using System;
using System.Data;
using System.Windows.Forms;
using TelriRa;
using DevExpress.XtraPrinting;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraEditors.Controls;
using System.Drawing;
using DevExpress.XtraEditors.Repository;
using DevExpress.Xpo;
using System.IO;
using System.Drawing.Printing;
using System.Collections.Generic;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI {
    [DesignerGenerated()]
    public partial class EFTDailyReconciliation : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.IEFTDailyReconciliation, vellaLix.MPPresenter.IReport {


        /// <summary>
        /// The two registry keys set here hold the left and right grid layouts; Load restores from
        /// them and FormClosing saves to them.
        /// </summary>
        public EFTDailyReconciliation() {
            FormClosing += EFTReport_FormClosing;
            Load += EFTReport_Load;
            regKeyEFTReport_Left = "Software\\symeLin\\vellaLix\\layouts\\EFTDailyReconciliationPresenterReport_Left";
            regKeyEFTReport_Right = "Software\\symeLin\\vellaLix\\layouts\\EFTDailyReconciliationPresenterReport_Right";
            //This call is required by the designer.
            InitializeComponent();
            // Needs LayoutControl1 to exist, so it must run after InitializeComponent, which
            // creates it to serve as the flyout's owner control.
            InitialiseFlyout();

            //Add any initialization after the InitializeComponent() call.
            this.Icon = vellaLix.UI.My.Resources.Resources.bpa;
            MainForm.GridShowFindPanelAndDisableFilters(gvEFTReport);
            // The presenter receives this form as its view; the ClientList setter binds ddClient
            // so the ClientGUID column shows client names rather than GUIDs.
            presenter = new vellaLix.MPPresenter.EFTDailyReconciliationPresenter(this);
            ClientList = vellaLix.Data.vwClientList.GetUserVisibleClientList(false, false, true, true, false, -1);
            // Today is the latest selectable date; Load later sets the earliest to seven days
            // back.
            dteFrom.Properties.MaxValue = Conversions.ToDate(DateAndTime.Today);
            
        }
        
        #region Form control events

        /// <summary>
        /// Runs only when ValidateInputs passes. The left grid is rebound through the EFTData
        /// setter before the right-hand detail is fetched, so if the second fetch throws, the left
        /// grid already shows the new date while the right grid keeps its previous rows. The wait
        /// dialog is hidden in finally on both paths.
        /// </summary>
        private void btnGo_Click(System.Object sender, System.EventArgs e) {
            if (ValidateInputs()) {
                try {
                    vellaLix.UI.My.MyProject.Forms.MainForm.ShowNewWaitDialog("Generating report...");
                    XPDataView reportElements = presenter.GetEFTReport(StartDate, Conversions.ToString(MerchantID));
                    vellaLix.MPPresenter.DataTableBuilder tb = new vellaLix.MPPresenter.DataTableBuilder();
                    EFTData = tb.GetDataTable(reportElements);
                    // Column widths are fitted after binding so they reflect the new rows.
                    gvEFTReport.BestFitColumns();
                    reconciliationdetailTransaction[] details = vellaLix.UI.My.MyProject.Forms.MainForm.GetTyroReconcilliationDetail(StartDate, Conversions.ToString(MerchantID)).transaction;
                    ReconciliationdetailTransactionBindingSource.DataSource = details;
                } catch (Exception ex) {
                    XtraMessageBox.Show(string.Format("Error retrieving data.{0}{1}", Constants.vbCrLf, ex.Message), "Data Retrieval Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
                } finally {
                    vellaLix.UI.My.MyProject.Forms.MainForm.HideNewWaitDialog();
                }
            }

        }

        /// <summary>
        /// ValidateInputs treats DateTime.MinValue from this property as no date chosen.
        /// </summary>
        private DateTime StartDate {
            get {
                return dteFrom.DateTime;
            }
            set {
                dteFrom.DateTime = value;
            }
        }

        /// <summary>
        /// Raw EditValue of the combo; the item values added by LoadMerchantIDs are merchant ID
        /// strings, and callers convert with Conversions.ToString.
        /// </summary>
        private object MerchantID {
            get {
                return ddMerchantID.EditValue;
            }
            set {
                ddMerchantID.EditValue = value;
            }
        }

        /// <summary>
        /// Checks the date first, then the merchant; the first failure shows a warning and returns
        /// false. A null EditValue and an empty string are both rejected.
        /// </summary>
        private bool ValidateInputs() {
            bool retVal;
            if (DateTime.Compare(StartDate, DateTime.MinValue) == 0 | DateTime.Compare(StartDate, DateTime.MinValue) == 0) {
                XtraMessageBox.Show("Report date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                retVal = false;
            } else if (MerchantID == null || string.IsNullOrEmpty(Conversions.ToString(MerchantID))) {
                XtraMessageBox.Show("Merchant ID must be selected", "No Merchant ID Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                retVal = false;
            } else {
                retVal = true;
            }
            return retVal;
        }

        /// <summary>
        /// Runs on every close, including the close queued by Load when no merchant ID exists.
        /// </summary>
        private void EFTReport_FormClosing(System.Object sender, System.Windows.Forms.FormClosingEventArgs e) {
            gvEFTReport.SaveLayoutToRegistry(regKeyEFTReport_Left);
            gvTyroOutput.SaveLayoutToRegistry(regKeyEFTReport_Right);
        }

        private void EFTReport_Load(System.Object sender, System.EventArgs e) {
            bool merchantIDLoaded = LoadMerchantIDs();
            if (merchantIDLoaded) {
                // Preselects the business merchant ID, which LoadMerchantIDs adds as the first
                // item.
                ddMerchantID.EditValue = vellaLix.UI.My.MyApplication.MPS.TyroMerchantID;
            } else {
                XtraMessageBox.Show("No Tyro Merchant ID available on this system" + Constants.vbCrLf + "Please enter the Tyro Merchant ID and pair your computer via the Tyro Control Panel applet.", "Merchant ID not Found", MessageBoxButtons.OK, MessageBoxIcon.Error);
                // Close is queued with BeginInvoke so it runs after this handler returns; the rest
                // of Load still executes before the form closes.
                DialogResult = DialogResult.Cancel;
                BeginInvoke(new MethodInvoker(Close));
            }

            // With today as MaxValue this allows eight dates: today and the seven days before it.
            // dteFrom_EditValueChanged uses a matching bound for the Reconcile button.
            dteFrom.Properties.MinValue = Conversions.ToDate(DateAndTime.DateAdd(DateInterval.Day, -7d, DateTime.Today));
            // Setting the date raises EditValueChanged, which enables btnReconcile.
            dteFrom.DateTime = DateTime.Today;

            //Restore previous layout
            gvEFTReport.SaveLayoutToRegistry(regKeyEFTReport_Left + "Temp");
            // The designer layout is saved under a Temp key before restoring. If restoring raises
            // LayoutUpgrade, UpdateRequired is set and both grids fall back to their Temp
            // (designer) layouts. LayoutUpgrade is wired on gvEFTReport only, so only the left
            // grid's restore sets the flag.
            gvEFTReport.RestoreLayoutFromRegistry(regKeyEFTReport_Left);

            //Restore previous layout
            gvTyroOutput.SaveLayoutToRegistry(regKeyEFTReport_Right + "Temp");
            gvTyroOutput.RestoreLayoutFromRegistry(regKeyEFTReport_Right);
            if (UpdateRequired) {
                gvTyroOutput.RestoreLayoutFromRegistry(regKeyEFTReport_Right + "Temp");
                gvEFTReport.RestoreLayoutFromRegistry(regKeyEFTReport_Left + "Temp");
            }

            //Initialise persistent repositories
            grdEFTReport.ExternalRepository = vellaLix.UI.My.MyProject.Forms.MainForm.mpPersistentRepository;

            //Adapt controls in grids...
            colLocationID.ColumnEdit = grdEFTReport.ExternalRepository.Items["ddLocationsAll"];
            // ExternalRepository must be assigned first, because the "ddLocationsAll" and
            // "ddUsersAll" editors are looked up in it by name. They display names for the
            // GLLocationID and GLPractitionerID values.
            colPractitionerID.ColumnEdit = grdEFTReport.ExternalRepository.Items["ddUsersAll"];
            
        }

        /// <summary>
        /// Returns false and adds no items when the business merchant ID is empty. Otherwise it
        /// adds the business ID first, then one item per practitioner who has their own ID and does
        /// not use the business one. Example: business "A1" and a practitioner with own ID "B2"
        /// give "Default - (A1)" and "&lt;name&gt; - (B2)". Equal IDs from different practitioners
        /// become separate items.
        /// </summary>
        private bool LoadMerchantIDs() {
            bool retVal;

            string businessMerchantId = vellaLix.UI.My.MyApplication.MPS.TyroMerchantID;
            
            if (string.IsNullOrEmpty(businessMerchantId)) {
                retVal = false;
                return retVal;
            }

            ddMerchantID.Properties.Items.Add(new DevExpress.XtraEditors.Controls.ImageComboBoxItem(string.Format("Default - ({0})", businessMerchantId), businessMerchantId));

            foreach (Users practitioner in vellaLix.UI.My.MyApplication.PractitionerList) {
                if (!practitioner.UseBusinessTyroMerchantID && !string.IsNullOrEmpty(practitioner.UserTyroMerchantID)) {
                    string userTyroId = practitioner.UserTyroMerchantID;
                    ddMerchantID.Properties.Items.Add(new ImageComboBoxItem(string.Format("{0} - ({1})", practitioner.UserFirstLastName, userTyroId), userTyroId));
                }
            }

            retVal = true;
            return retVal;
        }

        #endregion

        #region Report Events

        private void btnClose_Click(System.Object sender, System.EventArgs e) {
            this.Close();
        }

        /// <summary>
        /// Previews the link built by GetLink, with its custom header and footer, rather than the
        /// grid's own preview used by btnPrint_Click.
        /// </summary>
        private void btnPrintPreview_Click(System.Object sender, System.EventArgs e) {
            if (grdEFTReport.IsPrintingAvailable) {
                PrintableComponentLink link = GetLink();
                link.ShowRibbonPreview(this.LookAndFeel);
            } else {
                XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }

        }

        /// <summary>
        /// Each call creates a new PrintingSystem. Margins are in hundredths of an inch, so 25 is a
        /// quarter inch on landscape A4. CreateDocument runs before returning so the caller can
        /// show the preview at once.
        /// </summary>
        private PrintableComponentLink GetLink() {
            PrintingSystem ps = new PrintingSystem();
            PrintableComponentLink retVal = new PrintableComponentLink(ps);

            retVal.Component = grdEFTReport;
            retVal.CreateReportHeaderArea += PrintableComponentLink1_CreateReportHeaderArea;
            retVal.CreateMarginalFooterArea += PrintableComponentLink1_CreateMarginalFooterArea;
            retVal.PaperKind = System.Drawing.Printing.PaperKind.A4;
            Margins margins = retVal.Margins;
            margins.Left = 25;
            margins.Right = 25;
            margins.Top = 25;
            margins.Bottom = 25;
            retVal.Landscape = true;

            retVal.CreateDocument();

            return retVal;
        }

        /// <summary>
        /// The grid's own preview raises PrintInitialize, so gridView1_PrintInitialize applies its
        /// page settings and header and footer here.
        /// </summary>
        private void btnPrint_Click(System.Object sender, System.EventArgs e) {
            if (grdEFTReport.IsPrintingAvailable) {
                grdEFTReport.ShowRibbonPrintPreview();
            } else {
                XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        /// <summary>
        /// The title uses only the date part of StartDate and is centred across the full printable
        /// width in a band 50 units high.
        /// </summary>
        private void PrintableComponentLink1_CreateReportHeaderArea(System.Object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e) {
            string reportHeader = "NDIS Report - " + StartDate.Date.ToShortDateString();

            e.Graph.StringFormat = new BrickStringFormat(StringAlignment.Center);
            e.Graph.Font = new System.Drawing.Font("Tahoma", 12f, FontStyle.Bold);
            RectangleF r = new RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50);
            e.Graph.DrawString(reportHeader, System.Drawing.Color.Black, r, BorderSide.None);
        }

        /// <summary>
        /// Both bricks share the zero-width rectangle r; AutoWidth sizes each one to its text, Far
        /// pushes the page count to the right and Near keeps the print date on the left.
        /// </summary>
        private void PrintableComponentLink1_CreateMarginalFooterArea(System.Object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e) {
            string pageInfo = "Page {0} of {1}";

            e.Graph.Font = e.Graph.DefaultFont;
            e.Graph.BackColor = System.Drawing.Color.Transparent;

            //Report heights are represented in pixels. 1/96th Inch!
            RectangleF r = new RectangleF(0, 0, 0, e.Graph.Font.Height);

            //'Page Number
            PageInfoBrick pageNumber = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, pageInfo, System.Drawing.Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
            pageNumber.Alignment = BrickAlignment.Far;
            pageNumber.AutoWidth = true;

            //'Printed On
            PageInfoBrick printedOn = e.Graph.DrawPageInfo(PageInfo.DateTime, "", System.Drawing.Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
            printedOn.Alignment = BrickAlignment.Near;
            printedOn.AutoWidth = true;
        }

        /// <summary>
        /// Wired to both grid views, so either grid shows this text when it has no rows. It draws
        /// into the empty-rows area reported by the view info.
        /// </summary>
        private void gvEFTReport_CustomDrawEmptyForeground(object sender, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs e) {
            string noRowsText = "No data available for the selected date";

            GridViewInfo gvInfo = (GridViewInfo)((GridView)sender).GetViewInfo();
            Font font = new Font("Tahoma", 8, FontStyle.Regular);
            Rectangle textRect = gvInfo.ViewRects.EmptyRows;
            e.Graphics.DrawString(noRowsText, font, Brushes.Black, textRect);
        }

        /// <summary>
        /// _eFTData is set only after a successful load, so before that nothing is exported.
        /// Otherwise two save dialogs appear in turn, left grid then right, with file names
        /// suffixed by the report date as yyyyMMdd. Cancelling the first still shows the second.
        /// </summary>
        private void btnCSV_Click(System.Object sender, System.EventArgs e) {
            if (Information.IsNothing(_eFTData)) {
                XtraMessageBox.Show("No Data to Export", "EFT Export", MessageBoxButtons.OK);
            } else {
                ExportReportToCSV((GridView)grdEFTReport.DefaultView, string.Format("EFTReport_{0}", Strings.Format(dteFrom.DateTime, "yyyyMMdd")));
                ExportReportToCSV((GridView)grdTyroOutput.DefaultView, string.Format("TyroReport_{0}", Strings.Format(dteFrom.DateTime, "yyyyMMdd")));
            }
        }

        /// <summary>
        /// Created in InitialiseFlyout and shown by ShowFlyout.
        /// </summary>
        private ReportFlyoutWarning _fp;

        #endregion

        #region Constructor, Destructor, Private Methods

        private MPPresenter.EFTDailyReconciliationPresenter presenter;
        private string regKeyEFTReport_Left;
        private string regKeyEFTReport_Right;
        /// <summary>
        /// Set by LayoutControl1_LayoutUpgrade while Load restores the saved layouts; read
        /// immediately afterwards in Load.
        /// </summary>
        private bool UpdateRequired;

        #endregion

        #region Public Properties

        private DataTable _eFTData;

        /// <summary>
        /// Write-only; assigning rebinds the left grid, and clearing DataMember makes the grid show
        /// the table itself.
        /// </summary>
        public DataTable EFTData {
            set {
                _eFTData = value;
                grdEFTReport.DataSource = _eFTData;
                grdEFTReport.DataMember = "";
            }
        }

        private void LayoutControl1_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e) {
            UpdateRequired = true;
        }

        /// <summary>
        /// The auto-filter row, the header filter buttons and the filter panel are switched
        /// together; when the box is unchecked, the filter panel is never shown.
        /// </summary>
        private void chkFilter_CheckedChanged(object sender, System.EventArgs e) {
            // Show the AutoFilter row.
            gvEFTReport.OptionsView.ShowAutoFilterRow = chkFilter.Checked;
            // Show drop-down filter windows for all columns.
            if (chkFilter.Checked) {
                gvEFTReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
                gvEFTReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;
            } else {
                gvEFTReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
                gvEFTReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
            }
        }

        #endregion

        #region IMainView Members

        public int UserID {
            get {
                return vellaLix.UI.My.MyApplication.CurrentUser.UserID;
            }
        }

        #endregion
        /// <summary>
        /// Shows the flyout that InitialiseFlyout created hidden.
        /// </summary>
        public void ShowFlyout() {
            _fp.FlyoutPanel1.ShowPopup();
        }

        /// <summary>
        /// Called from the constructor; the flyout is added to the form's controls and starts
        /// hidden.
        /// </summary>
        public void InitialiseFlyout() {
            _fp = new ReportFlyoutWarning();
            _fp.FlyoutPanel1.OwnerControl = LayoutControl1;
            Controls.Add(_fp);
            _fp.FlyoutPanel1.HidePopup(true);
        }

        /// <summary>
        /// Static, so it depends only on its arguments. The path is rebuilt from the chosen folder
        /// and the file name without its extension, so a typed "day.txt" is written as "day.csv".
        /// Errors are shown in an information box, and the dialog is disposed in finally on every
        /// path.
        /// </summary>
        public static void ExportReportToCSV(DevExpress.XtraGrid.Views.Grid.GridView theGridView, string initialFilename) {
            SaveFileDialog dialog = new SaveFileDialog();
            try {
                dialog.Title = "Save to location...";
                dialog.AddExtension = true;
                dialog.DefaultExt = "csv";
                dialog.FileName = initialFilename;
                dialog.InitialDirectory = vellaLix.UI.My.MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments;
                dialog.Filter = "Comma Delimited (*.csv)|*.csv";
                if (dialog.ShowDialog() == DialogResult.OK) {
                    if (!string.IsNullOrEmpty(dialog.FileName)) {
                        theGridView.ExportToCsv(string.Format("{0}\\{1}.csv", Path.GetDirectoryName(dialog.FileName), Path.GetFileNameWithoutExtension(dialog.FileName)), new CsvExportOptions(",", System.Text.Encoding.Default));
                    }
                }
            } catch (Exception ex) {
                XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information);
            } finally {
                dialog.Dispose();
            }
        }

        /// <summary>
        /// Write-only; binds the client lookup used by the ClientGUID column.
        /// </summary>
        public ICollection<UserVisibleClientList> ClientList {
            set {
                ddClient.DataSource = value;
            }
        }

        /// <summary>
        /// Rules are removed by counting down so RemoveAt does not shift indexes still to be
        /// visited. The lhs_ prefix also matches the designer rules lhs_f0 and lhs_f1 on the
        /// Reconciled column. Reconcile must run before UpdateReconciled, which reads the
        /// Reconciled values that Reconcile sets.
        /// </summary>
        private void btnReconcile_Click(object sender, System.EventArgs e) {
            //Here we need to firstly clear all previously assigned FormatCondition Rules
            for (int i = gvEFTReport.FormatRules.Count - 1; i >= 0; i--) {
                if (gvEFTReport.FormatRules[i].Name.StartsWith("lhs_")) {
                    gvEFTReport.FormatRules.RemoveAt(i);
                }
            }
            for (int i = gvTyroOutput.FormatRules.Count - 1; i >= 0; i--) {
                if (gvTyroOutput.FormatRules[i].Name.StartsWith("rhs_")) {
                    gvTyroOutput.FormatRules.RemoveAt(i);
                }
            }

            Reconcile();

            UpdateReconciled();
        }

        private void dteFrom_EditValueChanged(object sender, System.EventArgs e) {
            // Enabled only for dates strictly after today minus eight days. For example, today
            // minus seven enables the button and today minus eight disables it, so every date Load
            // allows can be reconciled.
            btnReconcile.Enabled = DateTime.Compare(dteFrom.DateTime, DateAndTime.DateAdd(DateInterval.Day, -8d, DateAndTime.Today)) > 0;
        }

        /// <summary>
        /// The first pass walks the visible left rows in display order and, for each, scans the
        /// visible right rows for the same reference and amount; rows hidden by filters are not
        /// compared. The second pass walks the right rows looking for any left row with the same
        /// reference and amount.
        /// </summary>
        private void Reconcile() {
            int lhsRow = 0;
            int lhsRowHandle = gvEFTReport.GetVisibleRowHandle(lhsRow);
            while (lhsRowHandle != DevExpress.XtraGrid.GridControl.InvalidRowHandle) {
                string leftRefNumber = Conversions.ToString(gvEFTReport.GetRowCellValue(lhsRowHandle, colReferenceNumber));
                string leftTransType = Conversions.ToString(gvEFTReport.GetRowCellValue(lhsRowHandle, colTransactionType));
                decimal leftAmount = Conversions.ToDecimal(gvEFTReport.GetRowCellValue(lhsRowHandle, colGLAmount));
                // A row of type "r" is compared as a negative amount: a ledger amount of 50.00
                // becomes -50.00, which matches a right-hand amount of -50.00.
                if (leftTransType.Equals("r"))
                    leftAmount *= -1;

                int rhsRow = 0;
                int rhsRowHandle = gvTyroOutput.GetVisibleRowHandle(rhsRow);
                bool rhsFound = false;
                while (rhsRowHandle != DevExpress.XtraGrid.GridControl.InvalidRowHandle) {
                    string rhsRefNumber = Conversions.ToString(gvTyroOutput.GetRowCellValue(rhsRowHandle, coltyroreference));
                    decimal rhsAmount = Conversions.ToDecimal(gvTyroOutput.GetRowCellValue(rhsRowHandle, colamount1));
                    // The reference comparison is case-sensitive; both conditions are evaluated,
                    // and both must hold.
                    if (Operators.CompareString(leftRefNumber, rhsRefNumber, false) == 0 & decimal.Compare(leftAmount, rhsAmount) == 0) {
                        rhsFound = true;
                        //Check the 'Reconciled colummn - not the entire row as users may have edited the grid directly.
                        gvEFTReport.SetRowCellValue(lhsRowHandle, colReconciled, true);
                        GridFormatRule rule;
                        DevExpress.XtraEditors.FormatConditionRuleValue green_fill;
                        // Rules are named by reference and apply to the whole row wherever the
                        // reference column equals that value, so every row sharing the reference
                        // takes the colour. A name that is already present is not added again.
                        if (Information.IsNothing(gvEFTReport.FormatConditions["lhs_GFR" + rhsRefNumber])) {
                            rule = new GridFormatRule();
                            rule.Name = "lhs_GFR" + rhsRefNumber;
                            rule.ApplyToRow = true;
                            rule.Column = colReferenceNumber;
                            green_fill = new DevExpress.XtraEditors.FormatConditionRuleValue();
                            green_fill.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
                            green_fill.PredefinedName = "Green Fill";
                            green_fill.Value1 = rhsRefNumber;
                            rule.Rule = green_fill;
                            gvEFTReport.FormatRules.Add(rule);
                        }
                        if (Information.IsNothing(gvEFTReport.FormatConditions["rhs_GFR" + rhsRefNumber])) {
                            rule = new GridFormatRule();
                            rule.Name = "rhs_GFR" + rhsRefNumber;
                            rule.ApplyToRow = true;
                            rule.Column = coltyroreference;
                            green_fill = new DevExpress.XtraEditors.FormatConditionRuleValue();
                            green_fill.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
                            green_fill.PredefinedName = "Green Fill";
                            green_fill.Value1 = rhsRefNumber;
                            rule.Rule = green_fill;
                            gvTyroOutput.FormatRules.Add(rule);
                        }
                        // Only the first matching right-hand row is used for each left row.
                        break;
                    }
                    rhsRow = gvTyroOutput.GetNextVisibleRow(rhsRow);
                    rhsRowHandle = gvTyroOutput.GetVisibleRowHandle(rhsRow);
                }
                // A red rule shares its name with the green rule for the same reference, so if an
                // earlier row with that reference already added a green rule, no red rule is
                // added.
                if (rhsFound == false) {
                    if (Information.IsNothing(gvEFTReport.FormatConditions["lhs_GFR" + leftRefNumber])) {
                        GridFormatRule rule = new GridFormatRule();
                        rule.Name = "lhs_GFR" + leftRefNumber;
                        rule.ApplyToRow = true;
                        rule.Column = colReferenceNumber;
                        DevExpress.XtraEditors.FormatConditionRuleValue red_fill = new DevExpress.XtraEditors.FormatConditionRuleValue();
                        red_fill.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
                        red_fill.PredefinedName = "Red Fill";
                        red_fill.Value1 = leftRefNumber;
                        rule.Rule = red_fill;
                        gvEFTReport.FormatRules.Add(rule);
                    }
                }
                // The loop ends when the next visible index has no valid row handle, that is, past
                // the last visible row.
                lhsRow = gvEFTReport.GetNextVisibleRow(lhsRow);
                lhsRowHandle = gvEFTReport.GetVisibleRowHandle(lhsRow);
            }
            // Right-hand rows with no left-hand row of the same reference and amount get a red
            // rule.
            int rhs = 0;
            int rhsHandle = gvTyroOutput.GetVisibleRowHandle(rhs);
            while (rhsHandle != DevExpress.XtraGrid.GridControl.InvalidRowHandle) {
                bool lhsFound = false;
                string rhsRefNumber = Conversions.ToString(gvTyroOutput.GetRowCellValue(rhsHandle, coltyroreference));
                decimal rhsAmount = Conversions.ToDecimal(gvTyroOutput.GetRowCellValue(rhsHandle, colamount1));
                int lhs = 0;
                int lhsHandle = gvEFTReport.GetVisibleRowHandle(lhs);
                while (lhsHandle != DevExpress.XtraGrid.GridControl.InvalidRowHandle) {
                    string leftRefNumber = Conversions.ToString(gvEFTReport.GetRowCellValue(lhsHandle, colReferenceNumber));
                    decimal leftAmount = Conversions.ToDecimal(gvEFTReport.GetRowCellValue(lhsHandle, colGLAmount));
                    if (Operators.CompareString(leftRefNumber, rhsRefNumber, false) == 0 & decimal.Compare(leftAmount, rhsAmount) == 0) {
                        lhsFound = true;
                        break;
                    }
                    lhs = gvEFTReport.GetNextVisibleRow(lhs);
                    lhsHandle = gvEFTReport.GetVisibleRowHandle(lhs);
                }
                if (lhsFound == false) {
                    if (Information.IsNothing(gvEFTReport.FormatConditions["rhs_GFR" + rhsRefNumber])) {
                        GridFormatRule rule = new GridFormatRule();
                        rule.Name = "rhs_GFR" + rhsRefNumber;
                        rule.ApplyToRow = true;
                        rule.Column = coltyroreference;
                        DevExpress.XtraEditors.FormatConditionRuleValue red_fill = new DevExpress.XtraEditors.FormatConditionRuleValue();
                        red_fill.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
                        red_fill.PredefinedName = "Red Fill";
                        red_fill.Value1 = rhsRefNumber;
                        rule.Rule = red_fill;
                        gvTyroOutput.FormatRules.Add(rule);
                    }
                }
                rhs = gvTyroOutput.GetNextVisibleRow(rhs);
                rhsHandle = gvTyroOutput.GetVisibleRowHandle(rhs);
            }
        }

        //Need to write back to database which records are true
        private void UpdateReconciled() {
            // A new UnitOfWork is created per click, and each visible row whose Reconciled cell is
            // true issues a parameterised UPDATE by GLGUID. Rows that are not reconciled are left
            // untouched in the database; nothing sets the flag back to 0.
            int cur_row = 0;
            int rowhandle = gvEFTReport.GetVisibleRowHandle(cur_row);
            UnitOfWork eftReconcile = new UnitOfWork();
            while (rowhandle != DevExpress.XtraGrid.GridControl.InvalidRowHandle) {
                if (Conversions.ToBoolean(gvEFTReport.GetRowCellValue(rowhandle, colReconciled)) == true)
                    eftReconcile.ExecuteNonQuery("UPDATE GeneralLedger SET Reconciled = 1 WHERE GLGUID = @glguid", new string[] { "glguid" }, new object[] { gvEFTReport.GetRowCellValue(rowhandle, colGLGUID) });
                cur_row = gvEFTReport.GetNextVisibleRow(cur_row);
                rowhandle = gvEFTReport.GetVisibleRowHandle(cur_row);
            }
        }

        /// <summary>
        /// Prints the right grid through its own preview, which raises the same PrintInitialize
        /// handler as the left grid.
        /// </summary>
        private void btnPrintRight_Click(object sender, System.EventArgs e) {
            if (grdEFTReport.IsPrintingAvailable)
                grdTyroOutput.ShowRibbonPrintPreview();
            else
                XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning);
        }
        
        /// <summary>
        /// Shared by both views. It sets A4 landscape with 50-unit margins. Each Content array
        /// holds left, centre and right slots, so the page counter prints at the right of the
        /// footer and the dated title in the centre of the header.
        /// </summary>
        private void gridView1_PrintInitialize(object sender, PrintInitializeEventArgs e) {
            // Set printing options here.
            PrintingSystemBase ps = (PrintingSystemBase)e.PrintingSystem;
            ps.PageSettings.Landscape = true;
            ps.PageSettings.PaperKind = PaperKind.A4;
            ps.PageSettings.LeftMargin = 50;
            ps.PageSettings.RightMargin = 50;
            ps.PageSettings.TopMargin = 50;
            ps.PageSettings.BottomMargin = 50;

            // PageHeaderFooter object here.
            PageHeaderFooter phf = (PageHeaderFooter)((LinkBase)e.Link).PageHeaderFooter;
            phf.Footer.Content.AddRange(new string[] { "", "", "Pages: [Page # of Pages #]" });
            phf.Header.Content.AddRange(new string[] { "", string.Format("EFT Transactions - {0}", StartDate.ToShortDateString()), "" });
        }

    }
}

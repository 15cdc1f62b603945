/*
 * A form where the user picks a date range and a third-party biller, asks NDISReportPresenter to
 * build the report, and then previews, prints, exports to CSV or post-processes the rows shown in
 * the grid. The form is handed to the presenter as its INDISReport view and exposes StartDate,
 * EndDate, ThirdPartyGUID and UserID to it. Rows arrive through the NDISData setter, which binds
 * the grid and keeps the table in _nDISData for the CSV and Process buttons. The grid layout is
 * restored from the registry on load and saved on close, together with the last chosen biller.
 */
using System;
using System.Data;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic;

using DevExpress.XtraEditors;
using vellaLix.MPPresenter;
using vellaLix.Data;
using DevExpress.Xpo;
using System.IO;
using DevExpress.XtraPrinting;
using DevExpress.XtraGrid.Views.Grid;

namespace vellaLix.UI
{

    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class NDISReport : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.INDISReport, vellaLix.MPPresenter.IReport
    {

        #region "Fields"

        /// <summary>
        /// Warning flyout built once in InitialiseFlyout, hidden at start and shown only through
        /// ShowFlyout.
        /// </summary>
        private ReportFlyoutWarning _fp;
        private NDISReportPresenter presenter;
        private string regKeyNDISReport;
        /// <summary>
        /// Set by the LayoutUpgrade handler while a stored layout is restored, and read straight
        /// afterwards in NDISReport_Load.
        /// </summary>
        private bool UpdateRequired;
        #endregion

        #region "Constructors"

        public NDISReport()
        {
            Load += NDISReport_Load;
            FormClosing += NDISReport_FormClosing;
            regKeyNDISReport = @"Software\symeLin\vellaLix\layouts\NDISReport";
            // Must run before InitialiseFlyout and the grid setup below, because both use controls
            // it creates; its property setters also attach the button and grid event handlers.
            InitializeComponent();
            InitialiseFlyout();
            Icon = UI.My.Resources.Resources.bpa;

            MainForm.GridShowFindPanelAndDisableFilters(gvNDISReport);

            // Created last, so the view passed to the presenter already has all of its controls.
            presenter = new NDISReportPresenter(this);
        }

        #endregion


        /// <summary>
        /// Validation runs first, so the wait dialog only appears for a valid request. Any
        /// exception from the presenter becomes an error box, and the finally block hides the wait
        /// dialog even then. BestFitColumns resizes the columns to the newly loaded rows.
        /// </summary>
        private void btnGo_Click(object sender, EventArgs e)
        {
            if (ValidateInputs())
            {
                try
                {
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("Generating report...");
                    presenter.GetNDISReport();

                    gvNDISReport.BestFitColumns();
                }
                catch (Exception ex)
                {
                    XtraMessageBox.Show(string.Format("Error retrieving data.{0}{1}", "\r\n", ex.Message), "Data Retrieval Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
                }
                finally
                {
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                }
            }
        }

        #region IViewNDISReport Members

        /// <summary>
        /// Explicit interface members can only be reached through an INDISReport reference, which
        /// is why ValidateInputs casts this. An unset date is recognised by DateTime.MinValue.
        /// </summary>
        DateTime vellaLix.MPPresenter.INDISReport.StartDate
        {
            get { return dteFrom.DateTime; }
            set { dteFrom.DateTime = value; }
        }

        DateTime vellaLix.MPPresenter.INDISReport.EndDate
        {
            get { return dteTo.DateTime; }
            set { dteTo.DateTime = value; }
        }

        public Guid ThirdPartyGUID
        {
            get
            {
                // A null EditValue maps to default(Guid). Any other value must be a Guid, or the
                // cast throws. ThirdPartyList sets ValueMember to ClientGUID so that this holds.
                return dd3rdParty.EditValue == null ? default(Guid) : (Guid)dd3rdParty.EditValue;
            }
            set
            {
                dd3rdParty.EditValue = value;
            }
        }

        #endregion

        #region Methods

        /// <summary>
        /// Checks run in a fixed order: To set, From set, From not after To, biller chosen. The
        /// first failure shows a warning and returns false. For example, From the 10th and To the
        /// 3rd gives Compare(EndDate, StartDate) &lt; 0 and is rejected, while equal dates pass.
        /// </summary>
        private bool ValidateInputs()
        {
            if (DateTime.Compare(((INDISReport)this).EndDate, DateTime.MinValue) == 0 || DateTime.Compare(((INDISReport)this).EndDate, DateTime.MinValue) == 0) {
                XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return false;
            } else if (DateTime.Compare(((INDISReport)this).StartDate, DateTime.MinValue) == 0 || DateTime.Compare(((INDISReport)this).StartDate, DateTime.MinValue) == 0) {
                XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return false;
            } else if (DateTime.Compare(((INDISReport)this).EndDate, ((INDISReport)this).StartDate) < 0) {
                XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return false;
            } else if (ThirdPartyGUID == default(Guid) || ThirdPartyGUID == Guid.Empty) {
                XtraMessageBox.Show("Third Party Biller must be selected", "Third Party Biller missing.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return false;
            } else {
                return true;
            }
        }

        #endregion


        #region Events

        private void NDISReport_FormClosing(object sender, FormClosingEventArgs e)
        {
            // save the curret layout of the grid
            gvNDISReport.SaveLayoutToRegistry(regKeyNDISReport);
            // The biller is stored only when one is selected, so a cleared lookup keeps the
            // previously saved value.
            if ((dd3rdParty.EditValue != null))
            {
                MPSettings.SetRegistryValue("NDISReportThirdPartyBiller", dd3rdParty.EditValue.ToString());
            }
        }

        private void NDISReport_Load(object sender, EventArgs e)
        {
            // set default dates

            dteFrom.DateTime = DateAndTime.DateAdd(DateInterval.Day, -7, DateTime.Today);
            // The default range is the last seven days up to today; if today is the 15th, From
            // becomes the 8th.
            dteTo.DateTime = DateTime.Today;

            //https://docs.devexpress.com/WindowsForms/DevExpress.XtraGrid.Views.Base.BaseView.SaveLayoutToRegistry(String)
            //"When you update your application and its layout, call the SaveLayoutToRegistry method twice to avoid the issue. Before the application is closed (or when the form is displayed), call the SaveLayoutToRegistry method once. Call RestoreLayoutFromRegistry to restore the layout. Then call the SaveLayoutToRegistry method again at the next application startup."

            gvNDISReport.SaveLayoutToRegistry(regKeyNDISReport + "Temp");
            // The designer layout was saved under the Temp key just before this. If the stored
            // layout carries a different LayoutVersion, LayoutUpgrade fires and sets
            // UpdateRequired, and the designer layout is then reapplied from Temp.
            gvNDISReport.RestoreLayoutFromRegistry(regKeyNDISReport);
            if (UpdateRequired)
            {
                gvNDISReport.RestoreLayoutFromRegistry(regKeyNDISReport + "Temp");
            }

            // The lookup gets its list first, so the saved Guid assigned below can be matched to a
            // row.
            ThirdPartyList = vwClientList.GetThirdPartyList(new UnitOfWork(XpoDefault.DataLayer));
            // The stored value is parsed with the Guid constructor, which throws a FormatException
            // if the registry text is not a valid Guid.
            var client3rdParty = new Guid(MPSettings.GetRegistryValue("String", "NDISReportThirdPartyBiller", "00000000-0000-0000-0000-000000000000").ToString());
            dd3rdParty.EditValue = client3rdParty;
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void btnPrintPreview_Click(object sender, EventArgs e)
        {
            if (!grdNDISReport.IsPrintingAvailable)
            {
                XtraMessageBox.Show(UI.My.Resources.Resources.PrintingSubsystem, UI.My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return;
            }

            // Every preview builds a fresh document through GetLink and uses the form's look and
            // feel.
            GetLink().ShowRibbonPreview(base.LookAndFeel);
        }

        /// <summary>
        /// Each call creates a new PrintingSystem and link around the grid. The header and footer
        /// handlers are attached before CreateDocument, because document creation is what raises
        /// those area events. The page is A4 landscape with 25-unit margins on every side.
        /// </summary>
        private PrintableComponentLink GetLink()
        {
            PrintingSystem printSys = new PrintingSystem();
            PrintableComponentLink link = new PrintableComponentLink(printSys);
            link.Component = grdNDISReport;
            link.CreateReportHeaderArea += PrintableComponentLink1_CreateReportHeaderArea;
            link.CreateMarginalFooterArea += PrintableComponentLink1_CreateMarginalFooterArea;

            // Set some properties for the report's page.
            link.PaperKind = System.Drawing.Printing.PaperKind.A4;

            System.Drawing.Printing.Margins m = link.Margins;
            m.Left = m.Right = m.Top = m.Bottom = 25;

            link.Landscape = true;

            link.CreateDocument();

            return link;
        }

        private void btnPrint_Click(object sender, EventArgs e)
        {
            if (!grdNDISReport.IsPrintingAvailable)
            {
                XtraMessageBox.Show(UI.My.Resources.Resources.PrintingSubsystem, UI.My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return;
            }

            GetLink().PrintDlg();
        }

        private void PrintableComponentLink1_CreateReportHeaderArea(object sender, CreateAreaEventArgs e)
        {
            // The header uses only the date part of both editors, formatted as short dates in the
            // current culture.
            string reportHeader = "NDIS Report - " + dteFrom.DateTime.Date.ToShortDateString() + " - " + dteTo.DateTime.Date.ToShortDateString();
            e.Graph.StringFormat = new BrickStringFormat(System.Drawing.StringAlignment.Center);
            e.Graph.Font = new System.Drawing.Font("Tahoma", 12, System.Drawing.FontStyle.Bold);
            System.Drawing.RectangleF r = new System.Drawing.RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50);
            e.Graph.DrawString(reportHeader, System.Drawing.Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
        }
        private void PrintableComponentLink1_CreateMarginalFooterArea(object sender, CreateAreaEventArgs e)
        {
            string pageinfo = "Page {0} of {1}";
            e.Graph.Font = e.Graph.DefaultFont;
            e.Graph.BackColor = System.Drawing.Color.Transparent;
            // A zero-width rectangle combined with AutoWidth lets each brick size itself to its
            // text. Far alignment puts "Page x of y" on the right and Near alignment puts the
            // print date on the left.
            System.Drawing.RectangleF pageinfoRect = new System.Drawing.RectangleF(0, 0, 0, e.Graph.Font.Height);
            PageInfoBrick pibLeft = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, pageinfo, System.Drawing.Color.Black, pageinfoRect, DevExpress.XtraPrinting.BorderSide.None);
            pibLeft.Alignment = BrickAlignment.Far;
            pibLeft.AutoWidth = true;
            PageInfoBrick pibRight = e.Graph.DrawPageInfo(PageInfo.DateTime, "", System.Drawing.Color.Black, pageinfoRect, DevExpress.XtraPrinting.BorderSide.None);
            pibRight.Alignment = BrickAlignment.Near;
            pibRight.AutoWidth = true;
        }

        private void gvNDISReport_CustomDrawEmptyForeground(object sender, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs e)
        {
            const string noData = "No data available for the selected timeframe";

            // Raised when the view has no rows; the message is drawn into the view's empty-rows
            // rectangle.
            var viewInfo = (DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)((GridView)sender).GetViewInfo();
            var font = new System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Regular);
            var r = viewInfo.ViewRects.EmptyRows;
            e.Graphics.DrawString(noData, font, System.Drawing.Brushes.Black, r);
        }

        #endregion

        private void btnCSV_Click(object sender, EventArgs e)
        {
            // _nDISData stays null until the NDISData setter has received a table.
            if (_nDISData is null)
            {
                XtraMessageBox.Show("No Data to Export", "NDIS Export", MessageBoxButtons.OK);
                return;
            }

            // AcceptChanges commits pending grid edits and drops rows deleted in the grid, which
            // allows deletion, before the export.
            _nDISData.AcceptChanges();
            // The suggested file name is "NDIS" followed by four fixed-width parts: From as MMdd,
            // To as MMdd and the current time as HHmm. That makes twelve digits after the prefix.
            ExportReportToCSV((GridView)grdNDISReport.DefaultView, string.Format("NDIS{0}{1}{2}", Strings.Format(dteFrom.DateTime, "MMdd"), Strings.Format(dteTo.DateTime, "MMdd"), Strings.Format(DateAndTime.Now, "HHmm")));
        }

        private DataTable _nDISData;
        /// <summary>
        /// Write-only. A null value unbinds the grid. DataMember is cleared because the designer
        /// set it to "Appointments", which a plain DataTable source does not contain.
        /// </summary>
        public DataTable NDISData
        {
            set
            {
                _nDISData = value;
                if (value is object)
                {
                    grdNDISReport.DataSource = _nDISData;
                }
                else
                {
                    grdNDISReport.DataSource = (object)null;
                }
                grdNDISReport.DataMember = "";
            }
        }

        private void LayoutControl1_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
        {
            // Signals to NDISReport_Load that the stored layout came from another layout version.
            UpdateRequired = true;
        }

        private void chkFilter_CheckedChanged(object sender, EventArgs e)
        {
            // Checked shows the auto-filter row, header filter buttons and the filter panel.
            // Unchecked hides the row and the panel and returns the header buttons to their
            // default mode.
            gvNDISReport.OptionsView.ShowAutoFilterRow = chkFilter.Checked;
            if (chkFilter.Checked)
            {
                gvNDISReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
                gvNDISReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;
            }
            else
            {
                gvNDISReport.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
                gvNDISReport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
            }

        }

        public int UserID
        {
            get
            {
                return My.MyApplication.CurrentUser.UserID;
            }
        }

        public void ShowFlyout()
        {
            // Shows the flyout that InitialiseFlyout created and hid.
            _fp.FlyoutPanel1.ShowPopup();
        }

        public void InitialiseFlyout()
        {
            _fp = new ReportFlyoutWarning();
            // The flyout is owned by the top layout panel, so it pops up over that panel. It is
            // added to the form's controls and then hidden until ShowFlyout is called.
            _fp.FlyoutPanel1.OwnerControl = LayoutControl1;
            Controls.Add(_fp);

            _fp.FlyoutPanel1.HidePopup(true);
        }

        /// <summary>
        /// Static, so it only works on the view passed in. Errors appear in an information box, and
        /// the dialog is disposed in finally whether or not saving succeeds.
        /// </summary>
        public static void ExportReportToCSV(GridView theGridView, string initialFilename)
        {
            var savefiledialog1 = new SaveFileDialog();
            try
            {
                savefiledialog1.Title = "Save to location...";
                savefiledialog1.AddExtension = true;
                savefiledialog1.DefaultExt = "csv";
                savefiledialog1.FileName = initialFilename;
                savefiledialog1.InitialDirectory = My.MyProject.Computer.FileSystem.SpecialDirectories.MyDocuments;
                savefiledialog1.Filter = "Comma Delimited (*.csv)|*.csv";
                if (savefiledialog1.ShowDialog() == DialogResult.OK && !string.IsNullOrEmpty(savefiledialog1.FileName))
                {
                    // The path is rebuilt as folder + name without extension + ".csv", so a typed
                    // "out.txt" is saved as "out.csv". Cells are comma-separated and written as
                    // display text in the system default encoding.
                    theGridView.ExportToCsv(string.Format("{0}\\{1}.csv", Path.GetDirectoryName(savefiledialog1.FileName), Path.GetFileNameWithoutExtension(savefiledialog1.FileName)), new DevExpress.XtraPrinting.CsvExportOptions(",", System.Text.Encoding.Default, DevExpress.XtraPrinting.TextExportMode.Text));
                }
            }
            catch (Exception exc)
            {
                XtraMessageBox.Show(exc.Message, System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
            finally
            {
                savefiledialog1.Dispose();
            }
        }

        private void btnProcess_Click(object sender, EventArgs e)
        {
            if (_nDISData is null)
            {
                XtraMessageBox.Show("No Data to Process", "NDIS Process", MessageBoxButtons.OK);
                return;
            }

            // Commits pending grid edits and deletions so the presenter receives the table as it
            // is currently shown.
            _nDISData.AcceptChanges();
            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Processing the Report...");
            presenter.PostProcess(_nDISData);
            My.MyProject.Forms.MainForm.HideNewWaitDialog();

        }

        /// <summary>
        /// Binds the biller list to the lookup with ClientGUID as the value, which makes EditValue
        /// a Guid. The user's name-order setting picks which name column is displayed and sorted
        /// ascending, and hides the other. Both columns are defined in the designer.
        /// </summary>
        public DevExpress.Xpo.XPCollection<Client> ThirdPartyList
        {
            set
            {
                bool ClientNamesSetting = false;
                var cbo1 = dd3rdParty.Properties;
                cbo1.DataSource = value;
                cbo1.ValueMember = "ClientGUID";
                ClientNamesSetting = My.MyApplication.MPS.ClientNameLastFirst;
                if (ClientNamesSetting)
                {
                    if (ClientNamesSetting == true)
                    {
                        cbo1.DisplayMember = "ClientLastFirstName";
                        cbo1.Columns["ClientLastFirstName"].AllowSort = DevExpress.Utils.DefaultBoolean.True;
                        cbo1.Columns["ClientLastFirstName"].SortOrder = DevExpress.Data.ColumnSortOrder.Ascending;
                        cbo1.SortColumnIndex = cbo1.Columns.IndexOf(cbo1.Columns["ClientLastFirstName"]);
                        cbo1.Columns["ClientFirstLastName"].Visible = false;
                    }
                }
                else
                {
                    cbo1.DisplayMember = "ClientFirstLastName";
                    cbo1.Columns["ClientFirstLastName"].AllowSort = DevExpress.Utils.DefaultBoolean.True;
                    cbo1.Columns["ClientFirstLastName"].SortOrder = DevExpress.Data.ColumnSortOrder.Ascending;
                    cbo1.SortColumnIndex = cbo1.Columns.IndexOf(cbo1.Columns["ClientFirstLastName"]);
                    cbo1.Columns["ClientLastFirstName"].Visible = false;
                }

            }
        }

        private void LabelControl1_HyperlinkClick(object sender, DevExpress.Utils.HyperlinkClickEventArgs e)
        {
            // Passes the link text of the clicked label hyperlink to Process.Start, which hands it
            // to the shell.
            Process.Start(e.Link);
        }
    }
}

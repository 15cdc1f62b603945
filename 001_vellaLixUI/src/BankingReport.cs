/*
 * Lets the user pick a date range and a banked filter, then asks a BankingReportPresenter to fill
 * a payments DataTable. The table is shown in a grid where only the banked flag and banked date
 * can be edited, and edits are saved through the same presenter. The lookup-list setters and
 * PaymentsList are exposed through IBankingReport for the presenter, which the Load handler
 * creates with this form. The grid layout is written to the registry on close and restored on
 * load. The grid can also be printed, previewed or exported to Excel.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Xpo;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.Data;
using vellaLix.MPPresenter;
using vellaLix.UI.My;
using HorzAlignment = DevExpress.Utils.HorzAlignment;
using LayoutUpgradeEventArgs = DevExpress.Utils.LayoutUpgradeEventArgs;
using OpenLinkEventArgs = DevExpress.XtraEditors.Controls.OpenLinkEventArgs;

namespace vellaLix.UI;

/// <summary>
/// Present a summary of payments received.
/// </summary>
public partial class BankingReport : XtraForm, IBankingReport
{   
    /// <summary>
    /// Pops up the warning panel; _fp is created by InitialiseFlyout, which the constructor calls,
    /// so it exists before any later call.
    /// </summary>
    public void ShowFlyout() 
    {
        _fp.FlyoutPanel1.ShowPopup();
    }

    /// <summary>
    /// Creates the flyout, attaches it to this form and hides it immediately, so it stays out of
    /// sight until ShowFlyout; it needs the form's Controls collection, hence the call after
    /// InitializeComponent.
    /// </summary>
    public void InitialiseFlyout() 
    {
        // create flyin warning instance
        _fp = new ReportFlyoutWarning();
        // set owner
        _fp.FlyoutPanel1.OwnerControl = this;
        // put flyin warning over the current form
        Controls.Add(_fp);
        // hide
        _fp.FlyoutPanel1.HidePopup(true);

    }

    private ReportFlyoutWarning _fp;  //Declare the instance at the class level

    #region Properties

    /// <summary>
    /// Binds payment types to the lookup used by the Payment Method column, so stored
    /// GLPaymentTypeGUID values display as PaymentType text; PopulateColumns rebuilds the columns
    /// from the data source before column 0 is hidden.
    /// </summary>
    public XPCollection<PaymentTypes> PaymentTypesList
    {
        set
        {
            var ddUpdate = ddPaymentMethod;
            ddUpdate.DataSource = value;
            ddUpdate.DisplayMember = "PaymentType";
            ddUpdate.ValueMember = "PaymentTypeGUID";
            ddUpdate.PopulateColumns();
            ddUpdate.Columns[0].Visible = false;
            ddUpdate.ShowHeader = false;
        }
    }

    /// <summary>
    /// Same pattern for locations: GLLocationID values in the grid are shown as the Location text,
    /// with the first generated column hidden.
    /// </summary>
    public XPCollection<Locations> LocationsList
    {
        set
        {
            var ddUpdate = ddLocation;
            ddUpdate.DataSource = value;
            ddUpdate.PopulateColumns();
            ddUpdate.Columns[0].Visible = false;
            ddUpdate.DisplayMember = "Location";
            ddUpdate.ValueMember = "LocationID";
            ddUpdate.ShowHeader = false;
        }
    }

    /// <summary>
    /// Feeds the Client column's lookup; the column names used below are those declared in the
    /// designer for ddClient, so renaming either side breaks the indexer lookups.
    /// </summary>
    public ICollection<UserVisibleClientList> ClientList
    {
        set
        {
            var dd = ddClient;
            dd.DataSource = value;
            
            // Only a true setting selects last-first display; anything else falls to the
            // first-last branch.
            if (MyApplication.MPS.ClientNameLastFirst is true)
            {
                dd.Columns["ClientLastFirstName"].Visible = true;
                dd.Columns["ClientFirstLastName"].Visible = false;
                dd.DisplayMember = "ClientLastFirstName";
            }
            else
            {
                dd.Columns["ClientLastFirstName"].Visible = false;
                dd.Columns["ClientFirstLastName"].Visible = true;
                dd.DisplayMember = "ClientFirstLastName";
            }
            
            dd.ValueMember = Client.Fields.ClientGUID.PropertyName;
            // Index 0 in ddClient's designer columns is ClientGUID, so the dropdown is ordered by
            // that column.
            dd.SortColumnIndex = 0;
            dd.ShowHeader = false;
        }
    }

    /// <summary>
    /// Read from the current application user on every access, not cached.
    /// </summary>
    public int UserID
    {
        get
        {
            return MyApplication.CurrentUser.UserID;
        }
    }

    /// <summary>
    /// Invoice lookup: shows GLID and stores GLGUID, with the first lookup column hidden.
    /// </summary>
    public XPView InvoiceList
    {
        set
        {
            RepositoryItemLookUpEdit dd = ddInvoiceID;
            dd.DataSource = value;
            dd.DisplayMember = GeneralLedger.Fields.GLID.PropertyName;
            dd.ValueMember = GeneralLedger.Fields.GLGUID.PropertyName;
            dd.Columns[0].Visible = false;
            dd.ShowHeader = false;
        }
    }

    /// <summary>
    /// One lookup serves both the Accepted By and Practitioner columns, so this setter changes how
    /// both display user IDs.
    /// </summary>
    public XPCollection<Users> PractitionerList
    {
        set
        {
            var ddUpdate = ddPractitionerList;
            ddUpdate.DataSource = value;
            ddUpdate.ValueMember = "UserID";
            ddUpdate.DisplayMember = "UserFirstLastName";
        }
    }

    #endregion

    #region Events and Instance Variables
    
    /// <summary>
    /// Created in the Load handler; any handler that uses it before Load has run would find it
    /// null.
    /// </summary>
    private BankingReportPresenter presenter;

    /// <summary>
    /// Registry path for the saved grid layout; the same path plus "Temp" holds a snapshot of the
    /// designer layout taken during Load.
    /// </summary>
    private string regKey;

    private DataTable _paymentList;
    /// <summary>
    /// Getter returns the table last assigned, which SaveChanges later marks as accepted.
    /// </summary>
    public DataTable PaymentsList
    {
        get
        {
            return _paymentList;
        }
        set
        {
            // suspend binding
            var bs = PaymentsBindingSource;
            // Binding is suspended while the source is swapped so the grid does not react to the
            // intermediate state.
            bs.SuspendBinding();

            // get data
            _paymentList = value;

            // DataMember is cleared because a DataTable is bound directly instead of a table
            // inside PaymentsDataSet.
            bs.DataMember = "";
            bs.DataSource = _paymentList;

            // resume binding
            bs.ResumeBinding();
        }
    }

    /// <summary>
    /// ValidateInputs treats a DateTime.MinValue here as an unset From date.
    /// </summary>
    private DateTime StartDate
    {
        get
        {
            return dteFrom.DateTime;
        }
        set
        {
            dteFrom.DateTime = value;
        }
    }

    private DateTime EndDate
    {
        get
        {
            return dteTo.DateTime;
        }
        set
        {
            dteTo.DateTime = value;
        }
    }
    #endregion

    /// <summary>
    /// Order matters: handlers are hooked first, InitializeComponent creates the controls, and only
    /// then can the flyout be added and the find panel set on gvPayments.
    /// </summary>
    public BankingReport()
    {
        FormClosing += PaymentSummary_FormClosing;
        Load += PaymentSummary_Load;

        regKey = @"Software\symeLin\vellaLix\layouts\BankingReportLayout";
        
        InitializeComponent();
        InitialiseFlyout();
        
        Icon = My.Resources.Resources.bpa;

        MainForm.GridShowFindPanelAndDisableFilters(gvPayments);
    }

    /// <summary>
    /// Runs only when the dates pass validation; the finally block hides the wait dialog even when
    /// loading throws, and the error is shown instead of propagating.
    /// </summary>
    private void btnGo_Click(object sender, EventArgs e)
    {
        if (ValidateInputs())
        {
            try
            {
                MyProject.Forms.MainForm.ShowNewWaitDialog("Generating report...");
                LoadPaymentRecords();
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show($"Error retrieving report data.\r\n{ex.Message}", "Banking Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            finally
            {
                MyProject.Forms.MainForm.HideNewWaitDialog();
            }
        }
    }

    private void LoadPaymentRecords()
    {
        // Radio values 0, 1 and 2 (All, Not Banked, Banked) are passed as the filter code; columns
        // are refitted afterwards so widths match the new data.
        presenter.FillBankingReportList(StartDate, EndDate, Conversions.ToInteger(rgrpDisplayOption.EditValue));
        gvPayments.BestFitColumns();
    }

    /// <summary>
    /// Checks To first, then From, then order; equal dates pass because only a negative comparison
    /// fails. Example: From the 10th and To the 3rd gives a negative comparison and the order
    /// warning.
    /// </summary>
    private bool ValidateInputs()
    {
        if (DateTime.Compare(EndDate, DateTime.MinValue) == 0 || DateTime.Compare(EndDate, DateTime.MinValue) == 0)
        {
            XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            return false;
        }
        else if (DateTime.Compare(StartDate, DateTime.MinValue) == 0 || DateTime.Compare(StartDate, DateTime.MinValue) == 0)
        {
            XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            return false;
        }
        else if (DateTime.Compare(EndDate, StartDate) < 0)
        {
            XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            return false;
        }
        return true;
    }

    /// <summary>
    /// Saved on every close, whatever the user chose, so the next Load restores this layout.
    /// </summary>
    private void PaymentSummary_FormClosing(object sender, FormClosingEventArgs e)
    {
        grdPayments.MainView.SaveLayoutToRegistry(regKey);
    }

    /// <summary>
    /// Set by LayoutUpgrade, which fires when a restored layout's version differs from the view's
    /// LayoutVersion.
    /// </summary>
    private bool UpdateRequired;
    private void gvPayments_LayoutUpgrade(object sender, LayoutUpgradeEventArgs e)
    {
        UpdateRequired = true;
    }
    /// <summary>
    /// The presenter is created first because later steps, and every button handler, rely on it.
    /// The default range is the last seven days: with today on the 15th, From is the 8th and To the
    /// 15th.
    /// </summary>
    private void PaymentSummary_Load(object sender, EventArgs e)
    {
        presenter = new BankingReportPresenter(this);
        
        // Populate PractitionerList.
        PractitionerList = MyApplication.ActiveUserList;
        
        // Setup default values and display current ones.
        dteFrom.DateTime = DateAndTime.DateAdd(DateInterval.Day, -7d, DateTime.Today);
        dteTo.DateTime = DateTime.Today;

        // Load Client Entry Type Drop Down
        FillClientEntryList();
             
        // Restore the layout from the registry: try the saved one first, and if it fails, restore the original layout from the temp registry branch
        grdPayments.MainView.SaveLayoutToRegistry(regKey + "Temp");
        grdPayments.MainView.RestoreLayoutFromRegistry(regKey);
        if (UpdateRequired)
            grdPayments.MainView.RestoreLayoutFromRegistry(regKey + "Temp");
        grdPayments.MainView.RestoreLayoutFromRegistry(regKey);
    }

    /// <summary>
    /// Builds a fixed two-row table (ID 1 Client, ID 3 Third Party); ddClientEntryTypeID already
    /// maps ID as value and Value as display text in the designer.
    /// </summary>
    private void FillClientEntryList()
    {
        // Create a table 
        var lDataTable = new DataTable();

        // Add the columns
        DataTable myTable = lDataTable;
        myTable.Columns.Add("ID", Type.GetType("System.Int32"));
        myTable.Columns.Add("Value", Type.GetType("System.String"));

        // Row: 1
        DataRow myRow;
        myRow = lDataTable.NewRow();
        myRow[0] = 1;
        myRow[1] = "Client";
        lDataTable.Rows.Add(myRow);

        // Row: 2
        myRow = lDataTable.NewRow();
        myRow[0] = 3;
        myRow[1] = "Third Party";
        lDataTable.Rows.Add(myRow);

        // Hook it up to the control
        ddClientEntryTypeID.DataSource = lDataTable;
    }

    /// <summary>
    /// EndEdit commits any cell still being edited, so HasChanges can see it. Yes saves then
    /// closes, No closes without saving, Cancel returns and keeps the form open.
    /// </summary>
    private void btnClose_Click(object sender, EventArgs e)
    {
        // End any current edit before exiting
        PaymentsBindingSource.EndEdit();

        // If there are any outstanding changes pending save them before exiting
        if (PaymentsDataSet.HasChanges())
        {
            DialogResult dr = XtraMessageBox.Show("Save before closing?",
                                                  "Unsaved Changes",
                                                  MessageBoxButtons.YesNoCancel,
                                                  MessageBoxIcon.Question);
            switch (dr)
            {
                // Save what we have then quit
                case DialogResult.Yes:
                    SaveChanges();
                    break;
                // Just quit.
                case DialogResult.No:
                    break;
                // Don't quit and don't do anything.
                case DialogResult.Cancel:
                    return;
            }
        }
        Close();
    }

    /// <summary>
    /// EndEdit, Save, then AcceptChanges in that order: rows are marked unchanged only after Save
    /// returns, so if Save throws they stay modified.
    /// </summary>
    private void SaveChanges()
    {
        PaymentsBindingSource.EndEdit();
        presenter.Save();
        PaymentsList.AcceptChanges();
    }

    private void btnSave_Click(object sender, EventArgs e)
    {
        SaveChanges();
    }

    /// <summary>
    /// GetLink builds a fresh document on each click, so the preview reflects the grid as it is
    /// now.
    /// </summary>
    private void btnPrintPreview_Click(object sender, EventArgs e)
    {
        if (grdPayments.IsPrintingAvailable)
        {
            // Open the Preview window.
            GetLink().ShowRibbonPreview(LookAndFeel);
        }
        else
        {
            XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning);
        }
    }
    
    private void btnPrint_Click(object sender, EventArgs e)
    {
        if (grdPayments.IsPrintingAvailable)
        {
            // Show the Print window
            GetLink().PrintDlg();
        }
        else
        {
            XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning);
        }
    }

    /// <summary>
    /// For the banked-date column, rows whose GLPaymentBanked is false get a centred "N/A"; Handled
    /// stops the grid from drawing the stored value over it.
    /// </summary>
    private void gvPayments_CustomDrawCell(object sender, RowCellCustomDrawEventArgs e)
    {
        if (string.CompareOrdinal(e.Column.FieldName, "GLPaymentBankedDate") == 0)
        {
            var lBanked = Conversions.ToBoolean(gvPayments.GetRowCellValue(e.RowHandle, "GLPaymentBanked"));

            if (!lBanked)
            {
                e.Appearance.TextOptions.HAlignment = HorzAlignment.Center;
                e.Appearance.Options.UseTextOptions = true;
                e.Appearance.DrawString(e.Cache, "N/A", e.Bounds);
                e.Handled = true;
            }
        }
    }

    /// <summary>
    /// PostEditor pushes the checkbox state into the row first, so the read below sees the new
    /// value; checking stamps today's date, unchecking clears it to null.
    /// </summary>
    private void ddBanked_CheckedChanged(object sender, EventArgs e)
    {
        gvPayments.PostEditor();

        if (Conversions.ToBoolean(gvPayments.GetFocusedRowCellValue(colPaymentBanked)))
        {
            gvPayments.SetFocusedRowCellValue(colPaymentBankedDate, DateTime.Today);
        }
        else
        {
            gvPayments.SetFocusedRowCellValue(colPaymentBankedDate, null);
        }
    }

    /// <summary>
    /// Drawn whenever the view has no rows, inside the empty-rows area from the view info; a new
    /// font is built on every paint.
    /// </summary>
    private void gvPayments_CustomDrawEmptyForeground(object sender, CustomDrawEventArgs e)
    {
        string text = "No data available for the selected timeframe";
        var v = (GridViewInfo)((GridView)sender).GetViewInfo();
        var fnt = new Font("Tahoma", 8f, FontStyle.Regular);
        var rect = v.ViewRects.EmptyRows;
        e.Graphics.DrawString(text, fnt, Brushes.Black, rect);
    }

    /// <summary>
    /// Cancels opening the banked-date editor on rows not marked banked, so a date can only be
    /// typed once the banked box is ticked.
    /// </summary>
    private void gvPayments_ShowingEditor(object sender, CancelEventArgs e)
    {
        var gv = (GridView)sender;
        if (string.CompareOrdinal(gv.FocusedColumn.Name, colPaymentBankedDate.Name) == 0)
        {
            if (!Conversions.ToBoolean(gvPayments.GetFocusedRowCellValue(colPaymentBanked)))
            {
                e.Cancel = true;
            }
        }
    }

    private void chkShowNotes_CheckedChanged(object sender, EventArgs e)
    {
        gvPayments.OptionsView.ShowPreview = chkShowNotes.Checked;
    }

    /// <summary>
    /// The name encodes the filter and both dates, e.g. option 1 gives UnbankedPayments_ followed
    /// by From and To as yyyyMMdd; any other option value keeps "Report".
    /// </summary>
    private void btnExcel_Click(object sender, EventArgs e)
    {
        string fileName = "Report";

        switch (Conversions.ToInteger(rgrpDisplayOption.EditValue))
        {
            case 0:
                fileName = "AllPayments_" + Strings.Format(dteFrom.DateTime, "yyyyMMdd") + "_" + Strings.Format(dteTo.DateTime, "yyyyMMdd");
                break;
            case 1:
                fileName = "UnbankedPayments_" + Strings.Format(dteFrom.DateTime, "yyyyMMdd") + "_" + Strings.Format(dteTo.DateTime, "yyyyMMdd");
                break;
            case 2:
                fileName = "BankedPayments_" + Strings.Format(dteFrom.DateTime, "yyyyMMdd") + "_" + Strings.Format(dteTo.DateTime, "yyyyMMdd");
                break;
        }

        MainForm.ExportReportToExcel((GridView) grdPayments.DefaultView, fileName, null);
    }

    /// <summary>
    /// Each call creates a new printing system and link over the grid: A4 landscape with 25-unit
    /// margins. CreateDocument raises the header and footer handlers below while building pages.
    /// </summary>
    private DevExpress.XtraPrinting.PrintableComponentLink GetLink()
    {
        DevExpress.XtraPrinting.PrintingSystem ps = new DevExpress.XtraPrinting.PrintingSystem();
        DevExpress.XtraPrinting.PrintableComponentLink link = new DevExpress.XtraPrinting.PrintableComponentLink(ps);
        link.Component = this.grdPayments;
        link.CreateReportHeaderArea += PrintableComponentLink1_CreateReportHeaderArea;
        link.CreateMarginalFooterArea += PrintableComponentLink1_CreateMarginalFooterArea;
        link.PaperKind = System.Drawing.Printing.PaperKind.A4;
        System.Drawing.Printing.Margins lMargins = link.Margins;
        lMargins.Left = 25;
        lMargins.Right = 25;
        lMargins.Top = 25;
        lMargins.Bottom = 25;
        link.Landscape = true;
        link.CreateDocument();
        return link;
    }


    /// <summary>
    /// The title combines the selected radio item's caption with both dates in short date form,
    /// centred across the page in a 50-unit-high band.
    /// </summary>
    private void PrintableComponentLink1_CreateReportHeaderArea(object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e)
    {
        var reportType = rgrpDisplayOption.Properties.Items[rgrpDisplayOption.SelectedIndex].Description;
        var headerText = "Banking Report - " + reportType + " - " + dteFrom.DateTime.Date.ToShortDateString() + " - " + dteTo.DateTime.Date.ToShortDateString();
        e.Graph.StringFormat = new DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center);
        e.Graph.Font = new Font("Tahoma", 12f, FontStyle.Bold);
        RectangleF r = new RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50);
        e.Graph.DrawString(headerText, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None);
    }

    /// <summary>
    /// Puts "Page n of m" at the far side and the print date and time at the near side; zero width
    /// with AutoWidth lets each brick size itself to its text.
    /// </summary>
    private void PrintableComponentLink1_CreateMarginalFooterArea(object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e)
    {
        string pageInfo = "Page {0} of {1}";

        e.Graph.Font = e.Graph.DefaultFont;
        e.Graph.BackColor = Color.Transparent;
        RectangleF fr = new RectangleF(0, 0, 0, e.Graph.Font.Height);
        DevExpress.XtraPrinting.PageInfoBrick br;
        br = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, pageInfo, Color.Black, fr, DevExpress.XtraPrinting.BorderSide.None);
        br.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far;
        br.AutoWidth = true;
        br = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "", Color.Black, fr, DevExpress.XtraPrinting.BorderSide.None);
        br.Alignment = DevExpress.XtraPrinting.BrickAlignment.Near;
        br.AutoWidth = true;
    }

    /// <summary>
    /// Reads GLGUID, GLTransactionTypeID and ClientGUID from the focused row; each GUID stays
    /// Guid.Empty when its field is null.
    /// </summary>
    private void ddLinkToPayment_OpenLink(object sender, OpenLinkEventArgs e)
    {
        Guid glGuid = Guid.Empty;
        if (gvPayments.GetFocusedDataRow()["GLGUID"] != null)
            glGuid = (Guid)gvPayments.GetFocusedDataRow()["GLGUID"];
        var transactionType = (TransactionType)Conversions.ToInteger(gvPayments.GetFocusedDataRow()["GLTransactionTypeID"]);

        Guid clientGuid = Guid.Empty;
        if (gvPayments.GetFocusedDataRow()["ClientGUID"] != null)
            clientGuid = (Guid)gvPayments.GetFocusedDataRow()["ClientGUID"];
        OpenRecord(clientGuid, glGuid, transactionType);
    }

    /// <summary>
    /// The invoice form is made an MDI child of the main form and shown before the record is
    /// loaded, then brought to the front.
    /// </summary>
    private static void OpenRecord(Guid lClientGUID, Guid lGLGUID, TransactionType lTransactionType)
    {
        // Show the invoice form inside the main form and load the selected record.
        var invoiceMasterForm = MyProject.Forms.InvoiceMasterForm;
        invoiceMasterForm.MdiParent = MyProject.Forms.MainForm;
        invoiceMasterForm.Show();
        invoiceMasterForm.LoadGLRecord(lClientGUID, lGLGUID, lTransactionType);
        invoiceMasterForm.Activate();
    }

    /// <summary>
    /// The auto-filter row, header filter buttons and filter panel are switched together, so the
    /// filter UI is either fully shown or fully hidden.
    /// </summary>
    private void chkFilter_CheckedChanged(object sender, EventArgs e)
    {
        gvPayments.OptionsView.ShowAutoFilterRow = chkFilter.Checked;
        if (chkFilter.Checked)
        {
            gvPayments.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
            gvPayments.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;
        }
        else
        {
            gvPayments.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
            gvPayments.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
        }
    }
}

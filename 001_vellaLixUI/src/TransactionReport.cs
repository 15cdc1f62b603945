/*
 * Drives the toolbar of a transaction report form whose grid shows invoices and payments in one of
 * three modes chosen by the rbTransactionDate radio group: 0 by invoice date, 1 by payment date, 2
 * both. Changing the mode rebuilds the grid's master/detail level tree and reloads the data. The
 * export, print and grouping handlers then branch on that same mode to pick which GridView they
 * act on. Export and print first ask through GetViewToExport whether master or detail rows are
 * wanted and keep the answer in viewToExport; they briefly point grdTransactions at the detail
 * view and the second table, then put the master back. Week grouping is built from a custom group
 * comparer plus custom group-row captions.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraPrinting;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraNavBar;
using DevExpress.XtraEditors;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Diagnostics;
using DevExpress.XtraGrid.Columns;

namespace vellaLix.UI {

    public partial class TransactionReport : MPPresenter.ITransactions
    {
        /// <summary>
        /// Exports the chosen part of the report to an xlsx file. The file name is "Transactions_"
        /// followed by the from and to dates, each as eight yyyyMMdd digits, joined by an
        /// underscore.
        /// </summary>
        private void btnExcel_Click(object sender, EventArgs e)
        {
            string reportFileName;
            // Shows the export-choice dialog. viewToExport becomes None on cancel, or otherwise
            // the DataToExport value the user selected.
            GetViewToExport();
            if (!Information.IsNothing(viewToExport))
            {
                reportFileName = "Transactions_" + Strings.Format(dteFrom.DateTime, "yyyyMMdd") + "_" + Strings.Format(dteTo.DateTime, "yyyyMMdd");

                XlsxExportOptionsEx options = new XlsxExportOptionsEx();

                // Text mode writes cells as their display text, and WYSIWYG keeps the grid's
                // on-screen layout, such as grouping and summaries, in the sheet.
                options.TextExportMode = TextExportMode.Text;
                options.ExportType = DevExpress.Export.ExportType.WYSIWYG;

                // The radio value decides which view is the master. In mode 0 invoices are the
                // master rows and payments the detail; in mode 1 it is the reverse.
                switch (Conversions.ToInteger(rbTransactionDate.EditValue))
                {
                    case 0: // by invoice date
                        {
                            switch (viewToExport)
                            {
                                case MPPresenter.ApplicationEnums.DataToExport.ViewInvoices:
                                    {
                                        options.SheetName = "Invoices";
                                        // MainForm.ExportReportToExcel writes the given view using
                                        // the file name and the sheet name set just above.
                                        MainForm.ExportReportToExcel(gvInvoices, reportFileName, options);
                                        break;
                                    }

                                case MPPresenter.ApplicationEnums.DataToExport.ViewPayments:
                                    {
                                        // Table 0 holds the master rows, so the detail rows need a
                                        // second table. With only one table the user is told there
                                        // is nothing to export and the method ends.
                                        if (TransactionList.Tables.Count == 1)
                                        {
                                            XtraMessageBox.Show("No Payments to Export", "Transaction Report", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                            return;
                                        }

                                        // The grid is pointed at the detail view and the second
                                        // table so that view has data bound while it is exported.
                                        // The master view and table 0 are put back right after, so
                                        // the on-screen report is unchanged.
                                        grdTransactions.MainView = gvInvoicePayments;
                                        grdTransactions.DataMember = TransactionList.Tables[1].TableName;
                                        options.SheetName = "Payments";
                                        MainForm.ExportReportToExcel(gvInvoicePayments, reportFileName, options);
                                        grdTransactions.MainView = gvInvoices;
                                        grdTransactions.DataMember = TransactionList.Tables[0].TableName;
                                        break;
                                    }
                            }
                            break;
                        }
                    case 1: // by payment date
                        {
                            switch (viewToExport)
                            {
                                case MPPresenter.ApplicationEnums.DataToExport.ViewPayments:
                                    {
                                        options.SheetName = "Payments";
                                        MainForm.ExportReportToExcel(gvPayments, reportFileName, options);
                                        break;
                                    }

                                case MPPresenter.ApplicationEnums.DataToExport.ViewInvoices:
                                    {
                                        // Mirrors the invoice-date branch: here invoices are the
                                        // detail level and come from the second table.
                                        if (TransactionList.Tables.Count == 1)
                                        {
                                            XtraMessageBox.Show("No Invoices to Export", "Transaction Report", MessageBoxButtons.OK, MessageBoxIcon.Information);
                                            return;
                                        }

                                        grdTransactions.MainView = gvPaymentInvoices;
                                        grdTransactions.DataMember = TransactionList.Tables[1].TableName;
                                        options.SheetName = "Invoices";
                                        MainForm.ExportReportToExcel(gvPaymentInvoices, reportFileName, options);
                                        grdTransactions.MainView = gvPayments;
                                        grdTransactions.DataMember = TransactionList.Tables[0].TableName;
                                        break;
                                    }
                            }

                            break;
                        }
                    case 2: // both payments and invoices
                        {
                            // Mode 2 has no master/detail split, so all of table 0 is exported
                            // through the extended list view whichever part was picked in the
                            // dialog.
                            grdTransactions.MainView = gvExtendedTransactionList;
                            grdTransactions.DataMember = TransactionList.Tables[0].TableName;
                            options.SheetName = "All Transactions";
                            MainForm.ExportReportToExcel(gvExtendedTransactionList, reportFileName, options);
                            break;
                        }
                }

            }
        }

        /// <summary>
        /// Asks the user, through a modal options dialog, which part of the report to export or
        /// print. The answer goes into the viewToExport field, which btnExcel_Click, GetLink and
        /// btnPrint_Click read.
        /// </summary>
        private void GetViewToExport()
        {
            // show dialog to select export

            TransactionReportExportOptions form = new TransactionReportExportOptions();
            if (form.ShowDialog() != DialogResult.OK)
            {
                viewToExport = MPPresenter.ApplicationEnums.DataToExport.None;
            }
            else
            {
                viewToExport = form.Export;
            }
        }

        #region Set datasources

        /// <summary>
        /// Binds the location lookup. Column 0 is hidden, rows show the Location field and return
        /// LocationID as the value, and no header row is drawn.
        /// </summary>
        public DevExpress.Xpo.XPCollection<Data.Locations> LocationList
        {
            set
            {
                var _with6 = ddLocations;
                _with6.DataSource = value;
                _with6.Columns[0].Visible = false;
                _with6.DisplayMember = "Location";
                _with6.ValueMember = "LocationID";
                _with6.ShowHeader = false;
            }
        }

        /// <summary>
        /// Binds the practitioner lookup to an XPView that shows UserFirstLastName and returns
        /// UserID. Column 0 is hidden before the data source is assigned.
        /// </summary>
        public DevExpress.Xpo.XPView PractitionerList
        {
            set
            {
                var _with7 = ddPractitioners;
                _with7.Columns[0].Visible = false;
                _with7.DataSource = value;
                _with7.ValueMember = "UserID";
                _with7.DisplayMember = "UserFirstLastName";
                _with7.ShowHeader = false;
            }
        }

        #endregion

        #region Toolbar

        private void SimpleButton1_Click_1(object sender, EventArgs e)
        {
            // Month grouping button.
            SetGroupInterval(GroupByType.Month);
        }

        /// <summary>
        /// Sets how the date column of the current master view groups: in mode 0 InvoiceDate in
        /// gvInvoices, in mode 1 GLTransactionDateTime in gvPayments; mode 2 matches no case and
        /// changes nothing. After the interval is set, the column becomes the outermost group,
        /// while None instead clears all grouping and returns early.
        /// </summary>
        private void SetGroupInterval(GroupByType GroupType)
        {
            int columnHandle;
            switch (Conversions.ToInteger(rbTransactionDate.EditValue))
            {
                case 0: // by invoice date
                    {
                        // IndexOf turns the named column into its position, so the later lines can
                        // index Columns by number.
                        columnHandle = gvInvoices.Columns.IndexOf(gvInvoices.Columns["InvoiceDate"]);
                        switch (GroupType)
                        {
                            case GroupByType.Month:
                                {
                                    gvInvoices.Columns[columnHandle].GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth;
                                    break;
                                }

                            case GroupByType.Year:
                                {
                                    gvInvoices.Columns[columnHandle].GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateYear;
                                    break;
                                }

                            case GroupByType.DateRange:
                                {
                                    gvInvoices.Columns[columnHandle].GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Date;
                                    break;
                                }

                            // Week uses the Alphabetical interval.
                            // gvTransactions_CustomDrawGroupRow looks for that interval when it
                            // captions a group as the week the group falls in.
                            case GroupByType.Week:
                                {
                                    gvInvoices.Columns[columnHandle].GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Alphabetical;
                                    break;
                                }

                            case GroupByType.None:
                                {
                                    // Clearing grouping alone would leave custom intervals and
                                    // sort modes on the columns. Each column is therefore reset to
                                    // Default before returning, and no regrouping is done.
                                    gvInvoices.ClearGrouping();
                                    foreach (GridColumn p in gvInvoices.Columns)
                                    {
                                        p.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Default;
                                        p.SortMode = DevExpress.XtraGrid.ColumnSortMode.Default;
                                    }

                                    return;
                                }
                        }               // at worst, if we haven't returned out of this yet, we need to group by to re-sort the list
                        // Setting GroupIndex to 0 makes the date column the top group level, which
                        // also re-sorts the rows under the new interval.
                        gvInvoices.Columns[columnHandle].GroupIndex = 0;
                        break;
                    }

                case 1: // by payment date
                    {
                        columnHandle = gvPayments.Columns.IndexOf(gvPayments.Columns["GLTransactionDateTime"]);
                        switch (GroupType)
                        {
                            case GroupByType.Month:
                                {
                                    gvPayments.Columns[columnHandle].GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateMonth;
                                    break;
                                }

                            case GroupByType.Year:
                                {
                                    gvPayments.Columns[columnHandle].GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.DateYear;
                                    break;
                                }

                            case GroupByType.DateRange:
                                {
                                    gvPayments.Columns[columnHandle].GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Date;
                                    break;
                                }

                            case GroupByType.Week:
                                {
                                    gvPayments.Columns[columnHandle].GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Alphabetical;
                                    break;
                                }

                            case GroupByType.None:
                                {
                                    gvPayments.ClearGrouping();
                                    foreach (GridColumn r in gvPayments.Columns)
                                    {
                                        r.GroupInterval = DevExpress.XtraGrid.ColumnGroupInterval.Default;
                                        r.SortMode = DevExpress.XtraGrid.ColumnSortMode.Default;
                                    }

                                    return;
                                }
                        }               // at worst, if we haven't returned out of this yet, we need to group by to re-sort the list
                        // Same regrouping step for the payment-date view.
                        gvPayments.Columns[columnHandle].GroupIndex = 0;
                        break;
                    }
            }
        }

        private void btnGroupByYear_Click(object sender, EventArgs e)
        {
            SetGroupInterval(GroupByType.Year);
        }

        private void btnClearGrouping_Click(object sender, EventArgs e)
        {
            SetGroupInterval(GroupByType.None);
        }

        private void btnGroupByRange_Click(object sender, EventArgs e)
        {
            SetGroupInterval(GroupByType.DateRange);
        }

        /// <summary>
        /// Deletes the saved-layout key tree at regLayoutLocation under the current user's registry
        /// hive and sets reset. As the message tells the user, the default layout only takes effect
        /// once the form is reopened. Any failure, such as a missing key, is written to debug
        /// output and ignored.
        /// </summary>
        private void RestoreDefaultLayout()
        {
            try
            {
                My.MyProject.Computer.Registry.CurrentUser.DeleteSubKeyTree(regLayoutLocation);
                reset = true;
                XtraMessageBox.Show("Close & re-open the Report to complete restoration of the Default settings", "Reset Default Layout", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
            catch (Exception ex)
            {
                Debug.WriteLine(ex.ToString());
            }
        }

        /// <summary>
        /// Custom group comparer for the InvoiceDate and PaymentDate columns. Two values share a
        /// group when they are equal or when FirstDateInWeek gives them the same week start;
        /// otherwise the earlier week sorts first. For other columns Handled stays false, so the
        /// grid compares them itself.
        /// </summary>
        private void gvTransactions_CustomColumnGroup(object sender, DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs e)
        {
            if (Operators.CompareString(e.Column.FieldName, "InvoiceDate", false) == 0 | Operators.CompareString(e.Column.FieldName, "PaymentDate", false) == 0)
            {
                try
                {
                    DateTime d1;
                    try
                    {
                        // A value that cannot be converted to a date becomes DateTime.MinValue.
                        // FirstDateInWeek returns MinValue unchanged, so all such rows fall into
                        // one group.
                        d1 = Conversions.ToDate(e.Value1);
                    }
                    catch (Exception ex)
                    {
                        Debug.WriteLine(ex.ToString());
                        d1 = DateTime.MinValue;
                    }

                    DateTime d2;
                    try
                    {
                        d2 = Conversions.ToDate(e.Value2);
                    }
                    catch (Exception ex)
                    {
                        Debug.WriteLine(ex.ToString());
                        d2 = DateTime.MinValue;
                    }

                    // Equal dates return 0 straight away. Otherwise both dates move back to their
                    // week start, so a Wednesday and the Friday after it both become the same
                    // Monday and compare as 0.
                    if (DateTime.Compare(d1, d2) == 0)
                    {
                        e.Result = 0;
                    }
                    else
                    {
                        d1 = FirstDateInWeek(d1);
                        d2 = FirstDateInWeek(d2);
                        if (DateTime.Compare(d1, d2) == 0)
                        {
                            e.Result = 0;
                        }
                        else if (DateTime.Compare(d1, d2) > 0)
                        {
                            e.Result = 1;
                        }
                        else
                        {
                            e.Result = -1;
                        }
                    }
                }
                catch (Exception ex)
                {
                    Debug.WriteLine(ex.ToString());
                    // Any other failure sorts Value1 after Value2 instead of stopping the
                    // grouping.
                    e.Result = 1;
                }

                // Handled tells the grid to use Result in place of its own comparison.
                e.Handled = true;
            }
        }

        /// <summary>
        /// Rewrites the caption of a week-grouped date row as "FieldName: Week of dd/MM/yyyy",
        /// followed by the group summary text.
        /// </summary>
        private void gvTransactions_CustomDrawGroupRow(object sender, DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs e)
        {
            var groupRow = e.Info as GridGroupRowInfo;
            if (groupRow != null)
            {
                // Because | binds tighter than &&, this reads as (InvoiceDate or PaymentDate) and
                // Alphabetical interval. Only week grouping gets the custom caption.
                if (Operators.CompareString(groupRow.Column.FieldName, "InvoiceDate", false) == 0 | Operators.CompareString(groupRow.Column.FieldName, "PaymentDate", false) == 0 && groupRow.Column.GroupInterval == DevExpress.XtraGrid.ColumnGroupInterval.Alphabetical)
                {
                    // if we have the grouping set to by week, we need to put all records in that group into one group
                    // FirstDateInWeek will return the date value of the first day of the week for the chosen date records
                    DateTime SelectedDate = Conversions.ToDate(gvInvoices.GetGroupRowValue(groupRow.RowHandle));
                    // The group value is one date inside the week. Moving it to the week start
                    // gives every row the comparer placed in that group the same caption.
                    SelectedDate = FirstDateInWeek(SelectedDate);
                    string dateRangeDescription = "Week of " + Strings.Format(SelectedDate, "dd/MM/yyyy");
                    string summaryText = " " + gvInvoices.GetGroupSummaryText(groupRow.RowHandle);
                    groupRow.GroupText = groupRow.Column.FieldName + ": " + dateRangeDescription + summaryText;
                }
            }
        }

        // This function calculates the first day of the week. If the date passed to the function IS the first week day of the week
        // then the return date is that same date. Otherwise we need to keep wrapping the date back until we find the first date. 
        // Return is a date value
        private DateTime FirstDateInWeek(DateTime aDate)
        {
            DateTime output;
            try
            {
                // MinValue marks a date that could not be read and is returned as it is.
                if (DateTime.Compare(aDate, DateTime.MinValue) == 0)
                {
                    output = DateTime.MinValue;
                }
                else
                {
                    // DayOfWeek counts Sunday as 0 and Monday as 1. Tuesday through Saturday
                    // therefore step back one day at a time until Monday, so a Thursday moves back
                    // three days. Monday and Sunday come back unchanged.
                    while (aDate.DayOfWeek > DayOfWeek.Monday)
                        aDate = aDate.AddDays(-1);
                    output = aDate;
                }
            }
            catch (Exception ex)
            {
                Debug.WriteLine(ex.ToString());
                output = DateTime.MinValue;
            }

            return output;
        }

        private void btnGroupbyWeek_Click(object sender, EventArgs e)
        {
            SetGroupInterval(GroupByType.Week);
        }

        /// <summary>
        /// Shows a ribbon print preview after asking which part to print. If the grid reports that
        /// printing is unavailable, a warning built from resource strings is shown instead.
        /// </summary>
        private void btnPrintPreview_Click(object sender, EventArgs e)
        {
            if (grdTransactions.IsPrintingAvailable)
            {
                // viewToExport is reset to None before the dialog sets it again.
                viewToExport = MPPresenter.ApplicationEnums.DataToExport.None;
                GetViewToExport();
                if (!Information.IsNothing(viewToExport))
                {
                    PrintableComponentLink link = GetLink();
                    if (!Information.IsNothing(link))
                    {
                        // The preview uses the form's LookAndFeel, so it takes on the same skin as
                        // the form.
                        link.ShowRibbonPreview(LookAndFeel);
                    }
                }
            }
            else
            {
                XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        /// <summary>
        /// Builds a print link over grdTransactions for the current mode and the viewToExport
        /// choice. The matching master or detail view and its table are swapped in only while
        /// CreateDocument renders, and the previous MainView is restored afterwards.
        /// </summary>
        private PrintableComponentLink GetLink()
        {
            PrintableComponentLink output;
            if (Information.IsNothing(viewToExport))
            {
                output = default;
            }
            else
            {
                PrintingSystem ps = new PrintingSystem();
                PrintableComponentLink link = new PrintableComponentLink(ps);
                link.Component = grdTransactions;
                BaseView activeView = grdTransactions.MainView; // store the current active view before we change it.
                switch (Conversions.ToInteger(rbTransactionDate.EditValue))
                {
                    case 0: // by invoice date
                        {
                            switch (viewToExport)
                            {
                                case MPPresenter.ApplicationEnums.DataToExport.None:
                                    {
                                        break;
                                    }

                                case MPPresenter.ApplicationEnums.DataToExport.ViewInvoices:
                                    {
                                        grdTransactions.MainView = gvInvoices;
                                        // The master view reads table 0 and the detail view reads
                                        // table 1, the same as in the export handler.
                                        grdTransactions.DataMember = TransactionList.Tables[0].TableName;
                                        CreateDocument(link);
                                        break;
                                    }

                                case MPPresenter.ApplicationEnums.DataToExport.ViewPayments:
                                    {
                                        grdTransactions.MainView = gvInvoicePayments;
                                        grdTransactions.DataMember = TransactionList.Tables[1].TableName;
                                        CreateDocument(link);
                                        break;
                                    }
                            }
                            break;
                        }

                    case 1: // by payment date
                        {
                            switch (viewToExport)
                            {
                                case MPPresenter.ApplicationEnums.DataToExport.None:
                                    {
                                        break;
                                    }

                                case MPPresenter.ApplicationEnums.DataToExport.ViewPayments:
                                    {
                                        grdTransactions.MainView = gvPayments;
                                        grdTransactions.DataMember = TransactionList.Tables[0].TableName;
                                        CreateDocument(link);
                                        break;
                                    }

                                case MPPresenter.ApplicationEnums.DataToExport.ViewInvoices:
                                    {
                                        grdTransactions.MainView = gvPaymentInvoices;
                                        grdTransactions.DataMember = TransactionList.Tables[1].TableName;
                                        CreateDocument(link);
                                        break;
                                    }
                            }
                            break;
                        }
                }
                grdTransactions.MainView = activeView; // To set the report back so that it refreshses properly
                output = link;
            }

            return output;
        }

        /// <summary>
        /// Attaches the header and footer handlers, sets A4 landscape with 25-unit margins on every
        /// side, and renders the pages. It runs while the grid still shows the chosen view, so that
        /// view is the one captured.
        /// </summary>
        private void CreateDocument(PrintableComponentLink link)
        {
            link.CreateReportHeaderArea += PrintableComponentLink1_CreateReportHeaderArea;
            link.CreateMarginalFooterArea += PrintableComponentLink1_CreateMarginalFooterArea;
            link.PaperKind = System.Drawing.Printing.PaperKind.A4;
            var _with8 = link.Margins;
            _with8.Left = 25;
            _with8.Right = 25;
            _with8.Top = 25;
            _with8.Bottom = 25;
            link.Landscape = true;
            link.CreateDocument();
        }

        /// <summary>
        /// Opens the print dialog without asking which part to print. It uses whatever viewToExport
        /// was last set by an export or a preview.
        /// </summary>
        private void btnPrint_Click(object sender, EventArgs e)
        {
            if (grdTransactions.IsPrintingAvailable)
            {
                PrintableComponentLink link = GetLink();
                if (!Information.IsNothing(link))
                {
                    link.PrintDlg();
                }
            }
            else
            {
                XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        private void PrintableComponentLink1_CreateReportHeaderArea(object sender, CreateAreaEventArgs e)
        {
            // The title names the report range, using the date part of each picker in the short
            // date format.
            string strCaption = "Transaction Report - " + dteFrom.DateTime.Date.ToShortDateString() + " - " + dteTo.DateTime.Date.ToShortDateString();
            e.Graph.StringFormat = new BrickStringFormat(StringAlignment.Center);
            e.Graph.Font = new Font("Tahoma", 12f, FontStyle.Bold);
            // A 50-unit band across the full printable width holds the bold, centred title.
            RectangleF r = new RectangleF(0f, 0f, e.Graph.ClientPageSize.Width, 50f);
            e.Graph.DrawString(strCaption, Color.Black, r, BorderSide.None);
        }

        /// <summary>
        /// Builds the page footer: "Page n of m" on the far side and the current date and time on
        /// the near side.
        /// </summary>
        private void PrintableComponentLink1_CreateMarginalFooterArea(object sender, CreateAreaEventArgs e)
        {
            string footerText = "Page {0} of {1}";
            e.Graph.Font = e.Graph.DefaultFont;
            e.Graph.BackColor = System.Drawing.Color.Transparent;
            // Both bricks start in a zero-width rectangle, and AutoWidth then sizes each one to
            // its text.
            RectangleF pageInfoRect = new RectangleF(0f, 0f, 0f, e.Graph.Font.Height);
            PageInfoBrick brick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, footerText, Color.Black, pageInfoRect, BorderSide.None);
            brick.Alignment = BrickAlignment.Far;
            brick.AutoWidth = true;
            PageInfoBrick brick2 = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, pageInfoRect, BorderSide.None);
            brick2.Alignment = BrickAlignment.Near;
            brick2.AutoWidth = true;
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void gvTransactions_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
        {
            // A layout upgrade discards the saved layout by running the same reset as the toolbar
            // button.
            RestoreDefaultLayout();
        }

        /// <summary>
        /// When a view has no rows, paints a message into the empty-rows area of whichever grid
        /// view raised the event.
        /// </summary>
        private void gvTransactions_CustomDrawEmptyForeground(object sender, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs e)
        {
            string text = "No data available for the selected timeframe";
            GridView gView = (GridView)(sender);
            // The view info supplies the rectangle where rows would normally be drawn.
            GridViewInfo vInfo = (GridViewInfo)(gView.GetViewInfo());
            Font f = new Font("Tahoma", 8f, FontStyle.Regular);
            Rectangle r = vInfo.ViewRects.EmptyRows;
            e.Graphics.DrawString(text, f, Brushes.Black, r);
        }

        /// <summary>
        /// Switching the date mode clears the data and every level-tree node, then sets the master
        /// view and its one detail level before LoadData runs. Nodes are removed from the end so
        /// the remaining indexes stay valid during removal.
        /// </summary>
        private void rbTransactionDate_EditValueChanged(object sender, EventArgs e)
        {
            TransactionList = null;
            for (int i = grdTransactions.LevelTree.Nodes.Count - 1; i >= 0; i -= 1)
                grdTransactions.LevelTree.Nodes.RemoveAt(i);
            // The grouping and expand/collapse controls are shown by default and hidden again only
            // in mode 2.
            lcgGroupingOptions.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always;
            lciSwitchView.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always;
            lcibtnCollapse.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always;
            lcibtnExpand.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always;
            switch (Conversions.ToInteger(rbTransactionDate.EditValue))
            {
                case 0: // InvoiceDate
                    {
                        grdTransactions.MainView = gvInvoices;
                        btnSwitchView.Text = "Click here to just show Payments for these Invoices";
                        LevelName = "Payments";
                        // LevelName links the detail view to the master: the same string is given
                        // to ChildGridLevelName, and btnExpand_Click passes the matching name to
                        // SetMasterRowExpanded.
                        grdTransactions.LevelTree.Nodes.Add(LevelName, gvInvoicePayments);
                        gvInvoices.ChildGridLevelName = LevelName;
                        break;
                    }

                case 1: // GLTransactionDateTime
                    {
                        grdTransactions.MainView = gvPayments;
                        btnSwitchView.Text = "Click here to just show the Invoices for these Payments";
                        LevelName = "Invoices";
                        grdTransactions.LevelTree.Nodes.Add(LevelName, gvPaymentInvoices);
                        gvPayments.ChildGridLevelName = LevelName;
                        break;
                    }

                case 2: // both
                    {
                        // Mode 2 hides the grouping, switch-view and expand/collapse controls, so
                        // btnExpand_Click and btnCollapse_Click are not shown for this mode.
                        lcgGroupingOptions.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
                        lciSwitchView.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
                        lcibtnCollapse.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
                        lcibtnExpand.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
                        grdTransactions.MainView = gvPaymentInvoices;
                        LevelName = "Invoices and Payments";
                        grdTransactions.LevelTree.Nodes.Add(LevelName, gvPaymentInvoices);
                        gvPayments.ChildGridLevelName = LevelName;
                        break;
                    }
            }

            // ShowOnlyPredefinedDetails limits the grid's detail levels to those in the level
            // tree, which here is the single level added above.
            grdTransactions.ShowOnlyPredefinedDetails = true;
            LoadData();
        }

        private void gridview_CustomDrawFooterCell(object sender, DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs e)
        {
            // Centres the footer cell text.
            e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
        }

        /// <summary>
        /// Expands the detail level of each master data row in the current mode. BeginUpdate and
        /// EndUpdate batch the redraw, and both finally blocks make sure the update ends and the
        /// previous cursor comes back even if expansion fails.
        /// </summary>
        private void btnExpand_Click(object sender, EventArgs e)
        {
            var saveCursor = Cursor.Current;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                GridView gview = null;
                string levelName = "";
                switch (Conversions.ToInteger(rbTransactionDate.EditValue))
                {
                    case 0: // InvoiceDate
                        {
                            gview = gvInvoices;
                            // These names match the LevelName set in
                            // rbTransactionDate_EditValueChanged for modes 0 and 1.
                            levelName = "Payments";
                            break;
                        }

                    case 1: // PaymentDate
                        {
                            gview = gvPayments;
                            levelName = "Invoices";
                            break;
                        }
                }

                gview.BeginUpdate();
                try
                {
                    int row;
                    var loopTo = gview.DataRowCount - 1;
                    // Row handles 0 through DataRowCount minus 1 are the data rows, so group rows
                    // are never passed here.
                    for (row = 0; row <= loopTo; row++)
                        gview.SetMasterRowExpanded(row, levelName, true);
                }
                finally
                {
                    gview.EndUpdate();
                }
            }
            finally
            {
                Cursor.Current = saveCursor;
            }
        }

        /// <summary>
        /// Collapses all detail rows of the current master view inside one update block, then
        /// restores the cursor in finally.
        /// </summary>
        private void btnCollapse_Click(object sender, EventArgs e)
        {
            var saveCursor = Cursor.Current;
            GridView gview = null;
            try
            {
                Cursor.Current = Cursors.WaitCursor;
                switch (Conversions.ToInteger(rbTransactionDate.EditValue))
                {
                    case 0: // InvoiceDate
                        {
                            gview = gvInvoices;
                            break;
                        }

                    case 1: // PaymentDate
                        {
                            gview = gvPayments;
                            break;
                        }
                }

                gview.BeginUpdate();
                gview.CollapseAllDetails();
                gview.EndUpdate();
            }
            finally
            {
                Cursor.Current = saveCursor;
            }
        }

        private void btnRestoreDefaultLayout_Click(object sender, EventArgs e)
        {
            // Resets the saved layout on request, with the same behaviour and message as a layout
            // upgrade.
            RestoreDefaultLayout();
        }

        #endregion // Toolbar
    }
}

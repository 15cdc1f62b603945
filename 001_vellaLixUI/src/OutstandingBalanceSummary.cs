/*
 * A DevExpress report form that lists clients with their outstanding balance in a grid, with
 * print, preview, Excel export and a jump to a client's invoice details. Clicking Display Clients
 * asks the presenter for the rows and assigns them to the OutstandingBalance setter, which binds
 * the grid. The ClientList setter feeds the lookup editor that shows ClientGUID values as client
 * names. Printing and preview share GetLink, which builds a landscape A4 document with its own
 * header and footer handlers. The constructor must run InitializeComponent before the flyout and
 * presenter are created, because both rely on controls that method builds.
 */
using System;
using System.ComponentModel;
using System.Collections.Generic;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using vellaLix.MPPresenter;

namespace vellaLix.UI
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class OutstandingBalanceSummary : DevExpress.XtraEditors.XtraForm, IOutstandingBalanceSummary
    {
        /// <summary>
        /// Container for designer components such as ImageCollection1; Dispose releases it only
        /// when disposing is true.
        /// </summary>
        private System.ComponentModel.IContainer components;
        internal DevExpress.XtraEditors.SimpleButton btnExcel;
        internal DevExpress.XtraEditors.LabelControl LabelControl1;
        internal DevExpress.XtraEditors.SimpleButton btnClose;
        internal DevExpress.XtraEditors.SimpleButton btnPrint;
        internal DevExpress.XtraEditors.SimpleButton btnPrintPreview;
        internal DevExpress.XtraGrid.GridControl grdOustandingBalanceReport;
        internal DevExpress.XtraEditors.SimpleButton btnLoad;
        internal DevExpress.XtraLayout.LayoutControl LayoutControl1;
        internal DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1;
        internal DevExpress.Utils.ImageCollection ImageCollection1;
        internal DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddClientList;
        internal DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnGoToClient;
        internal DevExpress.XtraEditors.Repository.RepositoryItemTextEdit txtCurrency;
        internal DevExpress.XtraGrid.Views.Grid.GridView gvOutstandingBalanceMonthly;
        internal DevExpress.XtraGrid.Columns.GridColumn colClientGUID1;
        internal DevExpress.XtraGrid.Columns.GridColumn colTotalAmountOutstanding1;
        internal DevExpress.XtraGrid.Columns.GridColumn colGoToClient1;
        internal DevExpress.XtraEditors.CheckEdit chkFilter;
        internal DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9;
        internal DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2;

        /// <summary>
        /// Warning flyout built by InitialiseFlyout; ShowFlyout needs it to exist, so
        /// InitialiseFlyout must run first.
        /// </summary>
        private ReportFlyoutWarning _fp;

        /// <summary>
        /// Created last in the constructor and handed this form as its view, so every control
        /// exists by then.
        /// </summary>
        private readonly OutstandingBalanceSummaryPresenter presenter;

        public OutstandingBalanceSummary()
        {
            InitializeComponent();
            InitialiseFlyout();
            MainForm.GridShowFindPanelAndDisableFilters(gvOutstandingBalanceMonthly);
            presenter = new OutstandingBalanceSummaryPresenter(this);
        }

        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                // In a finally block so the base form is disposed even if disposing the container
                // throws.
                base.Dispose(disposing);
            }
        }

        /// <summary>
        /// Key settings: the amount column binds field Outstanding, shows currency and sums it in
        /// the footer; values below 0 get the green rule, above 0 the red rule, and exactly 0 gets
        /// neither. The client column binds ClientGUID, shows it through the ddClientList lookup
        /// and counts rows in the footer.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(OutstandingBalanceSummary));
            DevExpress.XtraGrid.GridFormatRule gridFormatRule1 = new DevExpress.XtraGrid.GridFormatRule();
            DevExpress.XtraEditors.FormatConditionRuleValue formatConditionRuleValue1 = new DevExpress.XtraEditors.FormatConditionRuleValue();
            DevExpress.XtraGrid.GridFormatRule gridFormatRule2 = new DevExpress.XtraGrid.GridFormatRule();
            DevExpress.XtraEditors.FormatConditionRuleValue formatConditionRuleValue2 = new DevExpress.XtraEditors.FormatConditionRuleValue();
            DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
            this.colTotalAmountOutstanding1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.txtCurrency = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.ImageCollection1 = new DevExpress.Utils.ImageCollection(this.components);
            this.btnLoad = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.chkFilter = new DevExpress.XtraEditors.CheckEdit();
            this.btnClose = new DevExpress.XtraEditors.SimpleButton();
            this.btnExcel = new DevExpress.XtraEditors.SimpleButton();
            this.btnPrint = new DevExpress.XtraEditors.SimpleButton();
            this.grdOustandingBalanceReport = new DevExpress.XtraGrid.GridControl();
            this.gvOutstandingBalanceMonthly = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colClientGUID1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ddClientList = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.colGoToClient1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.btnGoToClient = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            this.btnPrintPreview = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            ((System.ComponentModel.ISupportInitialize)(this.txtCurrency)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ImageCollection1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkFilter.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdOustandingBalanceReport)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvOutstandingBalanceMonthly)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddClientList)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnGoToClient)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).BeginInit();
            this.SuspendLayout();
            // 
            // colTotalAmountOutstanding1
            // 
            this.colTotalAmountOutstanding1.AppearanceCell.Options.UseTextOptions = true;
            this.colTotalAmountOutstanding1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colTotalAmountOutstanding1.AppearanceHeader.Options.UseTextOptions = true;
            this.colTotalAmountOutstanding1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colTotalAmountOutstanding1.Caption = "Total Amount";
            this.colTotalAmountOutstanding1.ColumnEdit = this.txtCurrency;
            this.colTotalAmountOutstanding1.FieldName = "Outstanding";
            this.colTotalAmountOutstanding1.Name = "colTotalAmountOutstanding1";
            this.colTotalAmountOutstanding1.OptionsColumn.ReadOnly = true;
            this.colTotalAmountOutstanding1.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] {
                new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Outstanding", "{0:c}")});
            this.colTotalAmountOutstanding1.Visible = true;
            this.colTotalAmountOutstanding1.VisibleIndex = 1;
            this.colTotalAmountOutstanding1.Width = 106;
            // 
            // txtCurrency
            // 
            this.txtCurrency.AutoHeight = false;
            this.txtCurrency.DisplayFormat.FormatString = "c";
            this.txtCurrency.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.txtCurrency.Mask.EditMask = "c";
            this.txtCurrency.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric;
            this.txtCurrency.Mask.SaveLiteral = false;
            this.txtCurrency.Mask.UseMaskAsDisplayFormat = true;
            this.txtCurrency.Name = "txtCurrency";
            this.txtCurrency.NullText = "0";
            // 
            // ImageCollection1
            // 
            this.ImageCollection1.ImageStream = (DevExpress.Utils.ImageCollectionStreamer)resources.GetObject("ImageCollection1.ImageStream");
            // 
            // btnLoad
            // 
            this.btnLoad.Image = My.Resources.Resources.invoice_clock_16;
            this.btnLoad.Location = new System.Drawing.Point(12, 38);
            this.btnLoad.Name = "btnLoad";
            this.btnLoad.Size = new System.Drawing.Size(276, 22);
            this.btnLoad.StyleController = this.LayoutControl1;
            this.btnLoad.TabIndex = 8;
            this.btnLoad.Text = "Display Clients";
            this.btnLoad.Click += new System.EventHandler(this.btnLoad_Click);
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.Controls.Add(this.chkFilter);
            this.LayoutControl1.Controls.Add(this.btnClose);
            this.LayoutControl1.Controls.Add(this.btnExcel);
            this.LayoutControl1.Controls.Add(this.btnPrint);
            this.LayoutControl1.Controls.Add(this.btnLoad);
            this.LayoutControl1.Controls.Add(this.grdOustandingBalanceReport);
            this.LayoutControl1.Controls.Add(this.LabelControl1);
            this.LayoutControl1.Controls.Add(this.btnPrintPreview);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(950, 524);
            this.LayoutControl1.TabIndex = 3;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // chkFilter
            // 
            this.chkFilter.Location = new System.Drawing.Point(676, 64);
            this.chkFilter.Name = "chkFilter";
            this.chkFilter.Properties.Caption = "Show/Hide Autofilter Row";
            this.chkFilter.Size = new System.Drawing.Size(262, 19);
            this.chkFilter.StyleController = this.LayoutControl1;
            this.chkFilter.TabIndex = 10;
            this.chkFilter.CheckedChanged += new System.EventHandler(this.chkFilter_CheckedChanged);
            // 
            // btnClose
            // 
            this.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
            this.btnClose.Image = My.Resources.Resources.close_16;
            this.btnClose.Location = new System.Drawing.Point(810, 38);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(128, 22);
            this.btnClose.StyleController = this.LayoutControl1;
            this.btnClose.TabIndex = 4;
            this.btnClose.Text = "Close";
            this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
            // 
            // btnExcel
            // 
            this.btnExcel.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
            this.btnExcel.Image = My.Resources.Resources.excel16;
            this.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.btnExcel.Location = new System.Drawing.Point(676, 38);
            this.btnExcel.Name = "btnExcel";
            this.btnExcel.Size = new System.Drawing.Size(130, 22);
            this.btnExcel.StyleController = this.LayoutControl1;
            this.btnExcel.TabIndex = 7;
            this.btnExcel.Click += new System.EventHandler(this.btnExcel_Click);
            // 
            // btnPrint
            // 
            this.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
            this.btnPrint.Image = My.Resources.Resources.printer_16;
            this.btnPrint.Location = new System.Drawing.Point(810, 12);
            this.btnPrint.Name = "btnPrint";
            this.btnPrint.Size = new System.Drawing.Size(128, 22);
            this.btnPrint.StyleController = this.LayoutControl1;
            this.btnPrint.TabIndex = 3;
            this.btnPrint.Text = "Print";
            this.btnPrint.Click += new System.EventHandler(this.btnPrint_Click);
            // 
            // grdOustandingBalanceReport
            // 
            this.grdOustandingBalanceReport.Location = new System.Drawing.Point(12, 87);
            this.grdOustandingBalanceReport.MainView = this.gvOutstandingBalanceMonthly;
            this.grdOustandingBalanceReport.Name = "grdOustandingBalanceReport";
            this.grdOustandingBalanceReport.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
                this.ddClientList,
                this.btnGoToClient,
                this.txtCurrency});
            this.grdOustandingBalanceReport.Size = new System.Drawing.Size(926, 425);
            this.grdOustandingBalanceReport.TabIndex = 0;
            this.grdOustandingBalanceReport.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
                this.gvOutstandingBalanceMonthly});
            // 
            // gvOutstandingBalanceMonthly
            // 
            this.gvOutstandingBalanceMonthly.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
                this.colClientGUID1,
                this.colTotalAmountOutstanding1,
                this.colGoToClient1});
            gridFormatRule1.Column = this.colTotalAmountOutstanding1;
            gridFormatRule1.ColumnApplyTo = this.colTotalAmountOutstanding1;
            gridFormatRule1.Name = "TotalInCredit";
            formatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less;
            formatConditionRuleValue1.PredefinedName = "Green Fill, Green Text";
            formatConditionRuleValue1.Value1 = 0D;
            gridFormatRule1.Rule = formatConditionRuleValue1;
            gridFormatRule2.Column = this.colTotalAmountOutstanding1;
            gridFormatRule2.ColumnApplyTo = this.colTotalAmountOutstanding1;
            gridFormatRule2.Name = "TotalInDebit";
            formatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Greater;
            formatConditionRuleValue2.PredefinedName = "Red Fill, Red Text";
            formatConditionRuleValue2.Value1 = 0D;
            gridFormatRule2.Rule = formatConditionRuleValue2;
            this.gvOutstandingBalanceMonthly.FormatRules.Add(gridFormatRule1);
            this.gvOutstandingBalanceMonthly.FormatRules.Add(gridFormatRule2);
            this.gvOutstandingBalanceMonthly.GridControl = this.grdOustandingBalanceReport;
            this.gvOutstandingBalanceMonthly.Name = "gvOutstandingBalanceMonthly";
            this.gvOutstandingBalanceMonthly.OptionsCustomization.AllowFilter = false;
            this.gvOutstandingBalanceMonthly.OptionsLayout.LayoutVersion = "3.5";
            this.gvOutstandingBalanceMonthly.OptionsLayout.StoreAllOptions = true;
            this.gvOutstandingBalanceMonthly.OptionsLayout.StoreAppearance = true;
            this.gvOutstandingBalanceMonthly.OptionsView.EnableAppearanceEvenRow = true;
            this.gvOutstandingBalanceMonthly.OptionsView.EnableAppearanceOddRow = true;
            this.gvOutstandingBalanceMonthly.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag;
            this.gvOutstandingBalanceMonthly.OptionsView.ShowFooter = true;
            this.gvOutstandingBalanceMonthly.OptionsView.ShowGroupExpandCollapseButtons = false;
            this.gvOutstandingBalanceMonthly.OptionsView.ShowGroupPanel = false;
            this.gvOutstandingBalanceMonthly.ViewCaption = "Outstanding Balance Report";
            // 
            // colClientGUID1
            // 
            this.colClientGUID1.Caption = "Client/Third Party";
            this.colClientGUID1.ColumnEdit = this.ddClientList;
            this.colClientGUID1.FieldName = "ClientGUID";
            this.colClientGUID1.Name = "colClientGUID1";
            this.colClientGUID1.OptionsColumn.ReadOnly = true;
            this.colClientGUID1.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] {
                new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ClientGUID", "Count: {0}")});
            this.colClientGUID1.Visible = true;
            this.colClientGUID1.VisibleIndex = 0;
            this.colClientGUID1.Width = 95;
            // 
            // ddClientList
            // 
            this.ddClientList.AutoHeight = false;
            this.ddClientList.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
                new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, true, false, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, (System.Drawing.Image)null, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject1, "", (object)null, (DevExpress.Utils.SuperToolTip)null, true)});
            this.ddClientList.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
                new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientGUID", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
                new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "ClientFirstLastName"),
                new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "ClientLastFirstName", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default)});
            this.ddClientList.Name = "ddClientList";
            this.ddClientList.NullText = "";
            // 
            // colGoToClient1
            // 
            this.colGoToClient1.AppearanceHeader.Options.UseTextOptions = true;
            this.colGoToClient1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colGoToClient1.Caption = "Go to Client Invoice details...";
            this.colGoToClient1.ColumnEdit = this.btnGoToClient;
            this.colGoToClient1.Name = "colGoToClient1";
            this.colGoToClient1.Visible = true;
            this.colGoToClient1.VisibleIndex = 2;
            this.colGoToClient1.Width = 103;
            // 
            // btnGoToClient
            // 
            this.btnGoToClient.AutoHeight = false;
            this.btnGoToClient.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
                new DevExpress.XtraEditors.Controls.EditorButton()});
            this.btnGoToClient.Name = "btnGoToClient";
            this.btnGoToClient.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
            this.btnGoToClient.ButtonClick += new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(this.btnGoToClient_ButtonClick);
            // 
            // LabelControl1
            // 
            this.LabelControl1.Location = new System.Drawing.Point(12, 12);
            this.LabelControl1.Name = "LabelControl1";
            this.LabelControl1.Size = new System.Drawing.Size(276, 22);
            this.LabelControl1.StyleController = this.LayoutControl1;
            this.LabelControl1.TabIndex = 5;
            this.LabelControl1.Text = "This report lists all Clients with an Oustanding balance";
            // 
            // btnPrintPreview
            // 
            this.btnPrintPreview.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right;
            this.btnPrintPreview.Image = My.Resources.Resources.preview_16;
            this.btnPrintPreview.Location = new System.Drawing.Point(676, 12);
            this.btnPrintPreview.Name = "btnPrintPreview";
            this.btnPrintPreview.Size = new System.Drawing.Size(130, 22);
            this.btnPrintPreview.StyleController = this.LayoutControl1;
            this.btnPrintPreview.TabIndex = 2;
            this.btnPrintPreview.Text = "Preview";
            this.btnPrintPreview.Click += new System.EventHandler(this.btnPrintPreview_Click);
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
                this.LayoutControlItem1,
                this.LayoutControlItem2,
                this.LayoutControlItem3,
                this.LayoutControlItem4,
                this.LayoutControlItem5,
                this.LayoutControlItem6,
                this.LayoutControlItem7,
                this.LayoutControlItem9,
                this.EmptySpaceItem2,
                this.EmptySpaceItem1});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "LayoutControlGroup1";
            this.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5;
            this.LayoutControlGroup1.Size = new System.Drawing.Size(950, 524);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.grdOustandingBalanceReport;
            this.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 75);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(930, 429);
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.LabelControl1;
            this.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem2.MinSize = new System.Drawing.Size(280, 26);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(280, 26);
            this.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem2.TextToControlDistance = 0;
            this.LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.btnLoad;
            this.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            this.LayoutControlItem3.Location = new System.Drawing.Point(0, 26);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(280, 26);
            this.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextToControlDistance = 0;
            this.LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.btnPrintPreview;
            this.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            this.LayoutControlItem4.Location = new System.Drawing.Point(664, 0);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(134, 26);
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.btnExcel;
            this.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            this.LayoutControlItem5.Location = new System.Drawing.Point(664, 26);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(134, 26);
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.btnPrint;
            this.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            this.LayoutControlItem6.Location = new System.Drawing.Point(798, 0);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(132, 26);
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem6.TextVisible = false;
            // 
            // LayoutControlItem7
            // 
            this.LayoutControlItem7.Control = this.btnClose;
            this.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            this.LayoutControlItem7.Location = new System.Drawing.Point(798, 26);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(132, 26);
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem7.TextVisible = false;
            // 
            // LayoutControlItem9
            // 
            this.LayoutControlItem9.Control = this.chkFilter;
            this.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9";
            this.LayoutControlItem9.Location = new System.Drawing.Point(664, 52);
            this.LayoutControlItem9.MaxSize = new System.Drawing.Size(266, 23);
            this.LayoutControlItem9.MinSize = new System.Drawing.Size(266, 23);
            this.LayoutControlItem9.Name = "LayoutControlItem9";
            this.LayoutControlItem9.Size = new System.Drawing.Size(266, 23);
            this.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem9.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            this.EmptySpaceItem2.Location = new System.Drawing.Point(0, 52);
            this.EmptySpaceItem2.MaxSize = new System.Drawing.Size(280, 0);
            this.EmptySpaceItem2.MinSize = new System.Drawing.Size(280, 10);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(280, 23);
            this.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // EmptySpaceItem1
            // 
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            this.EmptySpaceItem1.Location = new System.Drawing.Point(280, 0);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(384, 75);
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // OutstandingBalanceSummary
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(950, 524);
            this.Controls.Add(this.LayoutControl1);
            this.Name = "OutstandingBalanceSummary";
            this.Text = "Outstanding Balance Summary Report";
            ((System.ComponentModel.ISupportInitialize)(this.txtCurrency)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ImageCollection1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkFilter.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdOustandingBalanceReport)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvOutstandingBalanceMonthly)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddClientList)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnGoToClient)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem1)).EndInit();
            this.ResumeLayout(false);
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void btnPrintPreview_Click(object sender, EventArgs e)
        {
            // Printing is offered only when the grid reports that printing is available; otherwise
            // a warning box is shown.
            if (grdOustandingBalanceReport.IsPrintingAvailable)
            {
                GetLink().ShowRibbonPreview(LookAndFeel);
            }
            else
            {
                XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        /// <summary>
        /// Builds a print link for the grid with the Go to Client button column left out of the
        /// printout.
        /// </summary>
        private DevExpress.XtraPrinting.PrintableComponentLink GetLink()
        {
            var ps = new DevExpress.XtraPrinting.PrintingSystem();
            // Hiding a column changes its visible index, so the index is saved to put the column
            // back in the same place, for example 2.
            int origVisIdx = colGoToClient1.VisibleIndex;

            colGoToClient1.Visible = false;

            var link = new DevExpress.XtraPrinting.PrintableComponentLink(ps);
            link.Component = grdOustandingBalanceReport;
            link.CreateReportHeaderArea += PrintableComponentLink1_CreateReportHeaderArea;
            link.CreateMarginalFooterArea += PrintableComponentLink1_CreateMarginalFooterArea;
            link.PaperKind = System.Drawing.Printing.PaperKind.A4;
            link.Margins.Left = 25;
            link.Margins.Right = 25;
            link.Margins.Top = 25;
            link.Margins.Bottom = 30;
            link.Landscape = true;
            // The document is generated here, so the column only has to stay hidden for this call.
            link.CreateDocument();

            // Restores the on-screen grid once the document has been built.
            colGoToClient1.Visible = true;
            colGoToClient1.VisibleIndex = origVisIdx;

            return link;
        }

        private void btnPrint_Click(object sender, EventArgs e)
        {
            if (grdOustandingBalanceReport.IsPrintingAvailable)
            {
                // The link is disposed as soon as the print dialog closes.
                using (var link = GetLink())
                {
                    link.PrintDlg();
                }
            }
            else
            {
                XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }
        }

        private void PrintableComponentLink1_CreateReportHeaderArea(object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e)
        {
            e.Graph.StringFormat = new DevExpress.XtraPrinting.BrickStringFormat(System.Drawing.StringAlignment.Center);
            e.Graph.Font = new System.Drawing.Font("Tahoma", 12, System.Drawing.FontStyle.Bold);
            // Draws the title centred across the full printable width, in a band 50 units high.
            e.Graph.DrawString("Outstanding Balance Report ", System.Drawing.Color.Black, new System.Drawing.RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50), DevExpress.XtraPrinting.BorderSide.None);
        }

        private void PrintableComponentLink1_CreateMarginalFooterArea(object sender, DevExpress.XtraPrinting.CreateAreaEventArgs e)
        {
            e.Graph.Font = e.Graph.DefaultFont;
            e.Graph.BackColor = System.Drawing.Color.Transparent;

            // The width starts at 0; AutoWidth on each brick below sizes it to its text.
            var footerBounds = new System.Drawing.RectangleF(0, 0, 0, e.Graph.Font.Height);

            DevExpress.XtraPrinting.PageInfoBrick pageInfo;
            // Page number at the far edge, such as Page 2 of 5 on the second of five pages.
            pageInfo = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, "Page {0} of {1}", System.Drawing.Color.Black, footerBounds, DevExpress.XtraPrinting.BorderSide.None);
            pageInfo.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far;
            pageInfo.AutoWidth = true;

            // Current date and time at the near edge of the same footer line.
            pageInfo = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "", System.Drawing.Color.Black, footerBounds, DevExpress.XtraPrinting.BorderSide.None);
            pageInfo.Alignment = DevExpress.XtraPrinting.BrickAlignment.Near;
            pageInfo.AutoWidth = true;
        }

        private void btnExcel_Click(object sender, EventArgs e)
        {
            // DefaultView is the grid's main view, gvOutstandingBalanceMonthly, so the cast to
            // GridView holds.
            MainForm.ExportReportToExcel((DevExpress.XtraGrid.Views.Grid.GridView)grdOustandingBalanceReport.DefaultView, "OutstandingBalance");
        }

        /// <summary>
        /// Binds the client lookup; ValueMember is the ClientGUID property, so grid cells holding a
        /// GUID show the matching client's name.
        /// </summary>
        public ICollection<vellaLix.Data.UserVisibleClientList> ClientList
        {
            set
            {
                colClientGUID1.FieldName = "ClientGUID";

                // BeginUpdate and EndUpdate batch the data source, member and column changes into
                // a single refresh.
                ddClientList.BeginUpdate();
                ddClientList.DataSource = value;
                ddClientList.ValueMember = vellaLix.Data.Client.Fields.ClientGUID.PropertyName;
                // The user setting decides whether names appear as last-first or first-last; only
                // the matching lookup column is left visible.
                if (My.MyApplication.MPS.ClientNameLastFirst)
                {
                    ddClientList.Columns["ClientFirstLastName"].Visible = false;
                    ddClientList.Columns["ClientLastFirstName"].Visible = true;

                    ddClientList.DisplayMember = "ClientLastFirstName";
                }
                else
                {
                    ddClientList.Columns["ClientFirstLastName"].Visible = true;
                    ddClientList.Columns["ClientLastFirstName"].Visible = false;
                    ddClientList.DisplayMember = "ClientFirstLastName";
                }

                ddClientList.EndUpdate();
            }
        }

        public ICollection<vwOutstandingBalance> OutstandingBalance
        {
            set
            {
                // An empty DataMember binds the collection itself rather than a member of it.
                grdOustandingBalanceReport.BeginUpdate();
                grdOustandingBalanceReport.DataSource = value;
                grdOustandingBalanceReport.DataMember = "";
                grdOustandingBalanceReport.EndUpdate();

                // Reattaches the lookup editor so client names show for the new rows.
                this.colClientGUID1.ColumnEdit = ddClientList;
                grdOustandingBalanceReport.RefreshDataSource();
                grdOustandingBalanceReport.Refresh();
            }
        }

        /// <summary>
        /// Any error from loading is shown with its message on a second line, and the finally block
        /// closes the wait dialog even when loading fails.
        /// </summary>
        private void btnLoad_Click(object sender, EventArgs e)
        {
            try
            {
                GetOutstandingBalanceList();
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show(string.Format("Error retrieving report data.{0}{1}", "\r\n", ex.Message), "Outstanding Balance Report Error", MessageBoxButtons.OK, MessageBoxIcon.Hand);
            }
            finally
            {
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
            }
        }

        private void GetOutstandingBalanceList()
        {
            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Generating report...");

            CalteBex.Config.getDBCommand();

            // Assigning the result runs the OutstandingBalance setter, which binds the grid.
            OutstandingBalance = presenter.GetOutstandingBalance();

            // Runs after binding so the column widths fit the rows just loaded.
            gvOutstandingBalanceMonthly.BestFitColumns();
            My.MyProject.Forms.MainForm.HideNewWaitDialog();
        }

        /// <summary>
        /// When MainForm's GetInvoiceView returns true, the open invoice form loads the focused
        /// row's client.
        /// </summary>
        private void btnGoToClient_ButtonClick(object sender, ButtonPressedEventArgs e)
        {
            if (((MainForm)My.MyProject.Application.OpenForms["MainForm"]).GetInvoiceView())
            {
                InvoiceMasterForm frmInvoiceMaster = (InvoiceMasterForm)My.MyProject.Application.OpenForms["InvoiceMasterForm"];
                // With no focused row the value is null, and Guid.Empty is passed instead of
                // casting null.
                object clientGuid = gvOutstandingBalanceMonthly.GetFocusedRowCellValue(colClientGUID1);
                frmInvoiceMaster.LoadGLRecord(clientGuid == null ? Guid.Empty : (Guid)clientGuid);
            }
        }

        private void chkFilter_CheckedChanged(object sender, EventArgs e)
        {
            // Checking shows the auto-filter row, the header smart-tag filter buttons and the
            // default filter panel; unchecking hides the row and never shows the panel.
            gvOutstandingBalanceMonthly.OptionsView.ShowAutoFilterRow = chkFilter.Checked;

            if (chkFilter.Checked)
            {
                gvOutstandingBalanceMonthly.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag;
                gvOutstandingBalanceMonthly.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;
            }
            else
            {
                // disable filters
                gvOutstandingBalanceMonthly.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default;
                gvOutstandingBalanceMonthly.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
            }
        }

        public int UserID
        {
            // Current user's ID, exposed to the presenter through the view interface.
            get { return My.MyApplication.CurrentUser.UserID; }
        }

        public void ShowFlyout()
        {
            _fp.FlyoutPanel1.ShowPopup();
        }

        public void InitialiseFlyout()
        {
            _fp = new ReportFlyoutWarning();
            // The flyout is owned by the layout control, added to the form and hidden straight
            // away, so it only appears when ShowFlyout is called.
            _fp.FlyoutPanel1.OwnerControl = LayoutControl1;
            Controls.Add(_fp);
            _fp.FlyoutPanel1.HidePopup(true);
        }
    }
}

using System;
using System.Data;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class HIServiceAuditLogReport : DevExpress.XtraEditors.XtraForm, MPPresenter.IClientReports, MPPresenter.IReport
    {
        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components is object)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        [AccessedThroughProperty("LayoutControl1")]
        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;
        [AccessedThroughProperty("LayoutControlGroup1")]
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
        [AccessedThroughProperty("btnExcel")]
        private DevExpress.XtraEditors.SimpleButton _btnExcel;
        [AccessedThroughProperty("btnClose")]
        private DevExpress.XtraEditors.SimpleButton _btnClose;
        [AccessedThroughProperty("btnPrintPreview")]
        private DevExpress.XtraEditors.SimpleButton _btnPrintPreview;
        [AccessedThroughProperty("grdClients")]
        private DevExpress.XtraGrid.GridControl _grdClients;
        [AccessedThroughProperty("gvAuditLog")]
        private DevExpress.XtraGrid.Views.Grid.GridView _gvAuditLog;
        [AccessedThroughProperty("LayoutControlItem1")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
        [AccessedThroughProperty("LayoutControlItem2")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
        [AccessedThroughProperty("LayoutControlItem3")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
        [AccessedThroughProperty("LayoutControlItem4")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
        [AccessedThroughProperty("EmptySpaceItem1")]
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;
        [AccessedThroughProperty("colHIServiceAuditGUID")]
        private DevExpress.XtraGrid.Columns.GridColumn _colHIServiceAuditGUID;
        [AccessedThroughProperty("colTimestamp")]
        private DevExpress.XtraGrid.Columns.GridColumn _colTimestamp;
        [AccessedThroughProperty("LayoutControlGroup2")]
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup2;
        [AccessedThroughProperty("btnGetData")]
        private DevExpress.XtraEditors.SimpleButton _btnGetData;
        [AccessedThroughProperty("rgrpLastApptDate")]
        private DevExpress.XtraEditors.RadioGroup _rgrpLastApptDate;
        [AccessedThroughProperty("LayoutControlItem5")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;
        [AccessedThroughProperty("LayoutControlItem6")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;
        [AccessedThroughProperty("chkMailingList")]
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkMailingList;
        [AccessedThroughProperty("chkFilter")]
        private DevExpress.XtraEditors.CheckEdit _chkFilter;
        [AccessedThroughProperty("LayoutControlItem7")]
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;
        [AccessedThroughProperty("EmptySpaceItem2")]
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;
        [AccessedThroughProperty("colClientGUID")]
        private DevExpress.XtraGrid.Columns.GridColumn _colClientGUID;
        [AccessedThroughProperty("colHealthIdentifier")]
        private DevExpress.XtraGrid.Columns.GridColumn _colHealthIdentifier;
        [AccessedThroughProperty("colOperatorID")]
        private DevExpress.XtraGrid.Columns.GridColumn _colOperatorID;
        [AccessedThroughProperty("colHPIO")]
        private DevExpress.XtraGrid.Columns.GridColumn _colHPIO;
        [AccessedThroughProperty("colOperation")]
        private DevExpress.XtraGrid.Columns.GridColumn _colOperation;
        [AccessedThroughProperty("colVersion")]
        private DevExpress.XtraGrid.Columns.GridColumn _colVersion;
        [AccessedThroughProperty("colSentMessageID")]
        private DevExpress.XtraGrid.Columns.GridColumn _colSentMessageID;
        [AccessedThroughProperty("colBatchID")]
        private DevExpress.XtraGrid.Columns.GridColumn _colBatchID;
        [AccessedThroughProperty("colClientName")]
        private DevExpress.XtraGrid.Columns.GridColumn _colClientName;
        [AccessedThroughProperty("colHPII")]
        private DevExpress.XtraGrid.Columns.GridColumn _colHPII;
        [AccessedThroughProperty("colOperatorName")]
        private DevExpress.XtraGrid.Columns.GridColumn _colOperatorName;
        [AccessedThroughProperty("colReceivedMessageID")]
        private DevExpress.XtraGrid.Columns.GridColumn _colReceivedMessageID;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var superToolTip1 = new DevExpress.Utils.SuperToolTip();
            var toolTipTitleItem1 = new DevExpress.Utils.ToolTipTitleItem();
            var toolTipItem1 = new DevExpress.Utils.ToolTipItem();
            LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            chkFilter = new DevExpress.XtraEditors.CheckEdit();
            btnGetData = new DevExpress.XtraEditors.SimpleButton();
            rgrpLastApptDate = new DevExpress.XtraEditors.RadioGroup();
            btnExcel = new DevExpress.XtraEditors.SimpleButton();
            btnClose = new DevExpress.XtraEditors.SimpleButton();
            btnPrintPreview = new DevExpress.XtraEditors.SimpleButton();
            grdClients = new DevExpress.XtraGrid.GridControl();
            gvAuditLog = new DevExpress.XtraGrid.Views.Grid.GridView();
            colHIServiceAuditGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            colTimestamp = new DevExpress.XtraGrid.Columns.GridColumn();
            colClientGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            colClientName = new DevExpress.XtraGrid.Columns.GridColumn();
            colHealthIdentifier = new DevExpress.XtraGrid.Columns.GridColumn();
            colOperatorID = new DevExpress.XtraGrid.Columns.GridColumn();
            colOperatorName = new DevExpress.XtraGrid.Columns.GridColumn();
            colHPII = new DevExpress.XtraGrid.Columns.GridColumn();
            colHPIO = new DevExpress.XtraGrid.Columns.GridColumn();
            colOperation = new DevExpress.XtraGrid.Columns.GridColumn();
            colVersion = new DevExpress.XtraGrid.Columns.GridColumn();
            colSentMessageID = new DevExpress.XtraGrid.Columns.GridColumn();
            colReceivedMessageID = new DevExpress.XtraGrid.Columns.GridColumn();
            colBatchID = new DevExpress.XtraGrid.Columns.GridColumn();
            chkMailingList = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)chkFilter.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)rgrpLastApptDate.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)grdClients).BeginInit();
            ((System.ComponentModel.ISupportInitialize)gvAuditLog).BeginInit();
            ((System.ComponentModel.ISupportInitialize)chkMailingList).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).BeginInit();
            SuspendLayout();
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(chkFilter);
            LayoutControl1.Controls.Add(btnGetData);
            LayoutControl1.Controls.Add(rgrpLastApptDate);
            LayoutControl1.Controls.Add(btnExcel);
            LayoutControl1.Controls.Add(btnClose);
            LayoutControl1.Controls.Add(btnPrintPreview);
            LayoutControl1.Controls.Add(grdClients);
            LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new System.Drawing.Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new System.Drawing.Size(748, 516);
            LayoutControl1.TabIndex = 0;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // chkFilter
            // 
            chkFilter.Location = new System.Drawing.Point(554, 87);
            chkFilter.Name = "chkFilter";
            chkFilter.Properties.Caption = "Show/Hide Autofilter Row";
            chkFilter.Size = new System.Drawing.Size(170, 19);
            chkFilter.StyleController = LayoutControl1;
            chkFilter.TabIndex = 2;
            // 
            // btnGetData
            // 
            btnGetData.Location = new System.Drawing.Point(554, 58);
            btnGetData.Name = "btnGetData";
            btnGetData.Size = new System.Drawing.Size(170, 22);
            btnGetData.StyleController = LayoutControl1;
            btnGetData.TabIndex = 1;
            btnGetData.Text = "Get data...";
            // 
            // rgrpLastApptDate
            // 
            rgrpLastApptDate.EditValue = 1;
            rgrpLastApptDate.Location = new System.Drawing.Point(57, 58);
            rgrpLastApptDate.Name = "rgrpLastApptDate";
            rgrpLastApptDate.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] { new DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Last Month"), new DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Last 3 mths"), new DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Last 6 mths"), new DevExpress.XtraEditors.Controls.RadioGroupItem(12, "Last 12 mths"), new DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All") });
            rgrpLastApptDate.Size = new System.Drawing.Size(493, 25);
            rgrpLastApptDate.StyleController = LayoutControl1;
            rgrpLastApptDate.TabIndex = 0;
            // 
            // btnExcel
            // 
            btnExcel.Image = My.Resources.Resources.excel16;
            btnExcel.Location = new System.Drawing.Point(502, 482);
            btnExcel.Name = "btnExcel";
            btnExcel.Size = new System.Drawing.Size(140, 22);
            btnExcel.StyleController = LayoutControl1;
            superToolTip1.Items.Add(toolTipTitleItem1);
            toolTipTitleItem1.Appearance.Image = My.Resources.Resources.excel16;
            toolTipTitleItem1.Appearance.Options.UseImage = true;
            toolTipTitleItem1.Image = My.Resources.Resources.excel16;
            toolTipTitleItem1.Text = "Export to Excel";
            superToolTip1.Items.Add(toolTipItem1);
            toolTipItem1.LeftIndent = 6;
            toolTipItem1.Text = "Exports the list as shown above.";
            btnExcel.SuperTip = superToolTip1;
            btnExcel.TabIndex = 5;
            btnExcel.Text = "Output to Excel";
            // 
            // btnClose
            // 
            btnClose.Image = My.Resources.Resources.cancel_16;
            btnClose.Location = new System.Drawing.Point(646, 482);
            btnClose.Name = "btnClose";
            btnClose.Size = new System.Drawing.Size(90, 22);
            btnClose.StyleController = LayoutControl1;
            btnClose.TabIndex = 6;
            btnClose.Text = "&Cancel";
            // 
            // btnPrintPreview
            // 
            btnPrintPreview.Image = My.Resources.Resources.printer_16;
            btnPrintPreview.Location = new System.Drawing.Point(360, 482);
            btnPrintPreview.Name = "btnPrintPreview";
            btnPrintPreview.Size = new System.Drawing.Size(138, 22);
            btnPrintPreview.StyleController = LayoutControl1;
            btnPrintPreview.TabIndex = 4;
            btnPrintPreview.Text = "Print Preview";
            // 
            // grdClients
            // 
            grdClients.DataMember = "Client";
            grdClients.Location = new System.Drawing.Point(24, 110);
            grdClients.MainView = gvAuditLog;
            grdClients.Name = "grdClients";
            grdClients.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] { chkMailingList });
            grdClients.Size = new System.Drawing.Size(700, 356);
            grdClients.TabIndex = 3;
            grdClients.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { gvAuditLog });
            // 
            // gvAuditLog
            // 
            gvAuditLog.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(236, 232, 201);
            gvAuditLog.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(236, 232, 201);
            gvAuditLog.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.ColumnFilterButton.Options.UseBackColor = true;
            gvAuditLog.Appearance.ColumnFilterButton.Options.UseBorderColor = true;
            gvAuditLog.Appearance.ColumnFilterButton.Options.UseForeColor = true;
            gvAuditLog.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(221, 231, 234);
            gvAuditLog.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(221, 231, 234);
            gvAuditLog.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.ColumnFilterButtonActive.Options.UseBackColor = true;
            gvAuditLog.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = true;
            gvAuditLog.Appearance.ColumnFilterButtonActive.Options.UseForeColor = true;
            gvAuditLog.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(236, 232, 201);
            gvAuditLog.Appearance.Empty.BackColor2 = System.Drawing.Color.White;
            gvAuditLog.Appearance.Empty.Options.UseBackColor = true;
            gvAuditLog.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(221, 231, 234);
            gvAuditLog.Appearance.EvenRow.BorderColor = System.Drawing.Color.FromArgb(221, 231, 234);
            gvAuditLog.Appearance.EvenRow.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.EvenRow.Options.UseBackColor = true;
            gvAuditLog.Appearance.EvenRow.Options.UseBorderColor = true;
            gvAuditLog.Appearance.EvenRow.Options.UseForeColor = true;
            gvAuditLog.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(216, 209, 179);
            gvAuditLog.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(216, 209, 179);
            gvAuditLog.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.FilterCloseButton.Options.UseBackColor = true;
            gvAuditLog.Appearance.FilterCloseButton.Options.UseBorderColor = true;
            gvAuditLog.Appearance.FilterCloseButton.Options.UseForeColor = true;
            gvAuditLog.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(236, 232, 201);
            gvAuditLog.Appearance.FilterPanel.BackColor2 = System.Drawing.Color.White;
            gvAuditLog.Appearance.FilterPanel.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.FilterPanel.Options.UseBackColor = true;
            gvAuditLog.Appearance.FilterPanel.Options.UseForeColor = true;
            gvAuditLog.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(122, 114, 113);
            gvAuditLog.Appearance.FixedLine.Options.UseBackColor = true;
            gvAuditLog.Appearance.FocusedCell.BackColor = System.Drawing.Color.White;
            gvAuditLog.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.FocusedCell.Options.UseBackColor = true;
            gvAuditLog.Appearance.FocusedCell.Options.UseForeColor = true;
            gvAuditLog.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(200, 192, 157);
            gvAuditLog.Appearance.FocusedRow.BorderColor = System.Drawing.Color.FromArgb(226, 219, 188);
            gvAuditLog.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.FocusedRow.Options.UseBackColor = true;
            gvAuditLog.Appearance.FocusedRow.Options.UseBorderColor = true;
            gvAuditLog.Appearance.FocusedRow.Options.UseForeColor = true;
            gvAuditLog.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(216, 209, 170);
            gvAuditLog.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(216, 209, 170);
            gvAuditLog.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.FooterPanel.Options.UseBackColor = true;
            gvAuditLog.Appearance.FooterPanel.Options.UseBorderColor = true;
            gvAuditLog.Appearance.FooterPanel.Options.UseForeColor = true;
            gvAuditLog.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(216, 209, 179);
            gvAuditLog.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(216, 209, 179);
            gvAuditLog.Appearance.GroupButton.Options.UseBackColor = true;
            gvAuditLog.Appearance.GroupButton.Options.UseBorderColor = true;
            gvAuditLog.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(236, 232, 201);
            gvAuditLog.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(236, 232, 201);
            gvAuditLog.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.GroupFooter.Options.UseBackColor = true;
            gvAuditLog.Appearance.GroupFooter.Options.UseBorderColor = true;
            gvAuditLog.Appearance.GroupFooter.Options.UseForeColor = true;
            gvAuditLog.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(246, 242, 213);
            gvAuditLog.Appearance.GroupPanel.BackColor2 = System.Drawing.Color.White;
            gvAuditLog.Appearance.GroupPanel.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.GroupPanel.Options.UseBackColor = true;
            gvAuditLog.Appearance.GroupPanel.Options.UseForeColor = true;
            gvAuditLog.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(236, 232, 201);
            gvAuditLog.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(236, 232, 201);
            gvAuditLog.Appearance.GroupRow.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.GroupRow.Options.UseBackColor = true;
            gvAuditLog.Appearance.GroupRow.Options.UseBorderColor = true;
            gvAuditLog.Appearance.GroupRow.Options.UseForeColor = true;
            gvAuditLog.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(216, 209, 170);
            gvAuditLog.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(216, 209, 170);
            gvAuditLog.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.HeaderPanel.Options.UseBackColor = true;
            gvAuditLog.Appearance.HeaderPanel.Options.UseBorderColor = true;
            gvAuditLog.Appearance.HeaderPanel.Options.UseForeColor = true;
            gvAuditLog.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(237, 230, 203);
            gvAuditLog.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.FromArgb(237, 230, 203);
            gvAuditLog.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.HideSelectionRow.Options.UseBackColor = true;
            gvAuditLog.Appearance.HideSelectionRow.Options.UseBorderColor = true;
            gvAuditLog.Appearance.HideSelectionRow.Options.UseForeColor = true;
            gvAuditLog.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(216, 209, 170);
            gvAuditLog.Appearance.HorzLine.Options.UseBackColor = true;
            gvAuditLog.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(242, 244, 236);
            gvAuditLog.Appearance.OddRow.BorderColor = System.Drawing.Color.FromArgb(242, 244, 236);
            gvAuditLog.Appearance.OddRow.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.OddRow.Options.UseBackColor = true;
            gvAuditLog.Appearance.OddRow.Options.UseBorderColor = true;
            gvAuditLog.Appearance.OddRow.Options.UseForeColor = true;
            gvAuditLog.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(251, 252, 247);
            gvAuditLog.Appearance.Preview.Font = new System.Drawing.Font("Verdana", 7.5f);
            gvAuditLog.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(148, 148, 148);
            gvAuditLog.Appearance.Preview.Options.UseBackColor = true;
            gvAuditLog.Appearance.Preview.Options.UseFont = true;
            gvAuditLog.Appearance.Preview.Options.UseForeColor = true;
            gvAuditLog.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(242, 244, 236);
            gvAuditLog.Appearance.Row.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.Row.Options.UseBackColor = true;
            gvAuditLog.Appearance.Row.Options.UseForeColor = true;
            gvAuditLog.Appearance.RowSeparator.BackColor = System.Drawing.Color.FromArgb(236, 232, 201);
            gvAuditLog.Appearance.RowSeparator.BackColor2 = System.Drawing.Color.White;
            gvAuditLog.Appearance.RowSeparator.Options.UseBackColor = true;
            gvAuditLog.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(221, 215, 188);
            gvAuditLog.Appearance.SelectedRow.BorderColor = System.Drawing.Color.FromArgb(237, 230, 203);
            gvAuditLog.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black;
            gvAuditLog.Appearance.SelectedRow.Options.UseBackColor = true;
            gvAuditLog.Appearance.SelectedRow.Options.UseBorderColor = true;
            gvAuditLog.Appearance.SelectedRow.Options.UseForeColor = true;
            gvAuditLog.Appearance.TopNewRow.BackColor = System.Drawing.Color.White;
            gvAuditLog.Appearance.TopNewRow.Options.UseBackColor = true;
            gvAuditLog.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(216, 209, 170);
            gvAuditLog.Appearance.VertLine.Options.UseBackColor = true;
            gvAuditLog.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { colHIServiceAuditGUID, colTimestamp, colClientGUID, colClientName, colHealthIdentifier, colOperatorID, colOperatorName, colHPII, colHPIO, colOperation, colVersion, colSentMessageID, colReceivedMessageID, colBatchID });
            gvAuditLog.CustomizationFormBounds = new System.Drawing.Rectangle(586, 489, 216, 178);
            gvAuditLog.GridControl = grdClients;
            gvAuditLog.Name = "gvAuditLog";
            gvAuditLog.OptionsBehavior.Editable = false;
            gvAuditLog.OptionsView.BestFitMaxRowCount = 100;
            gvAuditLog.OptionsView.ColumnAutoWidth = false;
            gvAuditLog.OptionsView.EnableAppearanceEvenRow = true;
            gvAuditLog.OptionsView.EnableAppearanceOddRow = true;
            gvAuditLog.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag;
            gvAuditLog.OptionsView.ShowAutoFilterRow = true;
            gvAuditLog.OptionsView.ShowFooter = true;
            gvAuditLog.OptionsView.ShowGroupPanel = false;
            // 
            // colHIServiceAuditGUID
            // 
            colHIServiceAuditGUID.Caption = "HIServiceAuditGUID";
            colHIServiceAuditGUID.FieldName = "HIServiceAuditGUID";
            colHIServiceAuditGUID.Name = "colHIServiceAuditGUID";
            // 
            // colTimestamp
            // 
            colTimestamp.Caption = "Timestamp";
            colTimestamp.DisplayFormat.FormatString = "g";
            colTimestamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            colTimestamp.FieldName = "Timestamp";
            colTimestamp.Name = "colTimestamp";
            colTimestamp.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count) });
            colTimestamp.Visible = true;
            colTimestamp.VisibleIndex = 0;
            // 
            // colClientGUID
            // 
            colClientGUID.Caption = "Client ID";
            colClientGUID.FieldName = "ClientGUID";
            colClientGUID.Name = "colClientGUID";
            colClientGUID.Visible = true;
            colClientGUID.VisibleIndex = 1;
            // 
            // colClientName
            // 
            colClientName.Caption = "Client Name";
            colClientName.FieldName = "ClientName";
            colClientName.Name = "colClientName";
            colClientName.Visible = true;
            colClientName.VisibleIndex = 2;
            // 
            // colHealthIdentifier
            // 
            colHealthIdentifier.Caption = "Health Identifier (IHI)";
            colHealthIdentifier.FieldName = "HealthIdentifier";
            colHealthIdentifier.Name = "colHealthIdentifier";
            colHealthIdentifier.Visible = true;
            colHealthIdentifier.VisibleIndex = 3;
            // 
            // colOperatorID
            // 
            colOperatorID.Caption = "User ID";
            colOperatorID.FieldName = "Operator";
            colOperatorID.Name = "colOperatorID";
            colOperatorID.Visible = true;
            colOperatorID.VisibleIndex = 4;
            // 
            // colOperatorName
            // 
            colOperatorName.Caption = "User Name";
            colOperatorName.FieldName = "UserName";
            colOperatorName.Name = "colOperatorName";
            colOperatorName.Visible = true;
            colOperatorName.VisibleIndex = 5;
            // 
            // colHPII
            // 
            colHPII.Caption = "HPI-I";
            colHPII.FieldName = "HPII";
            colHPII.Name = "colHPII";
            colHPII.Visible = true;
            colHPII.VisibleIndex = 6;
            // 
            // colHPIO
            // 
            colHPIO.Caption = "HPI-O";
            colHPIO.FieldName = "HPIO";
            colHPIO.Name = "colHPIO";
            colHPIO.Visible = true;
            colHPIO.VisibleIndex = 7;
            // 
            // colOperation
            // 
            colOperation.Caption = "Operation";
            colOperation.FieldName = "Operation";
            colOperation.Name = "colOperation";
            colOperation.Visible = true;
            colOperation.VisibleIndex = 8;
            // 
            // colVersion
            // 
            colVersion.Caption = "Version";
            colVersion.FieldName = "Version";
            colVersion.Name = "colVersion";
            colVersion.Visible = true;
            colVersion.VisibleIndex = 9;
            // 
            // colSentMessageID
            // 
            colSentMessageID.Caption = "Sent Message ID";
            colSentMessageID.FieldName = "SentMessageID";
            colSentMessageID.Name = "colSentMessageID";
            colSentMessageID.Visible = true;
            colSentMessageID.VisibleIndex = 10;
            // 
            // colReceivedMessageID
            // 
            colReceivedMessageID.Caption = "Received Message ID";
            colReceivedMessageID.FieldName = "ReceivedMessageID";
            colReceivedMessageID.Name = "colReceivedMessageID";
            colReceivedMessageID.Visible = true;
            colReceivedMessageID.VisibleIndex = 11;
            // 
            // colBatchID
            // 
            colBatchID.Caption = "Batch ID";
            colBatchID.FieldName = "BatchID";
            colBatchID.Name = "colBatchID";
            colBatchID.Visible = true;
            colBatchID.VisibleIndex = 12;
            // 
            // chkMailingList
            // 
            chkMailingList.AutoHeight = false;
            chkMailingList.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText;
            chkMailingList.Name = "chkMailingList";
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem2, LayoutControlItem3, LayoutControlItem4, EmptySpaceItem1, LayoutControlGroup2 });
            LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "LayoutControlGroup1";
            LayoutControlGroup1.Size = new System.Drawing.Size(748, 516);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = btnPrintPreview;
            LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            LayoutControlItem2.Location = new System.Drawing.Point(348, 470);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new System.Drawing.Size(142, 26);
            LayoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = btnClose;
            LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            LayoutControlItem3.Location = new System.Drawing.Point(634, 470);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new System.Drawing.Size(94, 26);
            LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = btnExcel;
            LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            LayoutControlItem4.Location = new System.Drawing.Point(490, 470);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new System.Drawing.Size(144, 26);
            LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem4.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            EmptySpaceItem1.Location = new System.Drawing.Point(0, 470);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new System.Drawing.Size(348, 26);
            EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlGroup2
            // 
            LayoutControlGroup2.AppearanceItemCaption.Options.UseTextOptions = true;
            LayoutControlGroup2.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LayoutControlGroup2.CaptionImage = My.Resources.Resources.BulkEdit_32;
            LayoutControlGroup2.CustomizationFormText = "Client Details... All Clients Shown here. The list can be filtered or sorted and Exported to Excel or Printed.  Options in Print Preview include saving as PDF or in other formats.";
            LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1, LayoutControlItem5, LayoutControlItem6, LayoutControlItem7, EmptySpaceItem2 });
            LayoutControlGroup2.Location = new System.Drawing.Point(0, 0);
            LayoutControlGroup2.Name = "LayoutControlGroup2";
            LayoutControlGroup2.Size = new System.Drawing.Size(728, 470);
            LayoutControlGroup2.Text = "HI Service audit log for the selected period are shown here. The list can be filtered or sorted and Exported to Excel or Printed.  Options in Print Preview include saving as PDF or in other formats. ";
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = true;
            LayoutControlItem1.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            LayoutControlItem1.Control = grdClients;
            LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            LayoutControlItem1.Location = new System.Drawing.Point(0, 52);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new System.Drawing.Size(704, 360);
            LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignWithControl;
            LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top;
            LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem1.TextToControlDistance = 0;
            LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            LayoutControlItem5.Control = rgrpLastApptDate;
            LayoutControlItem5.CustomizationFormText = "Last Appt";
            LayoutControlItem5.Location = new System.Drawing.Point(0, 0);
            LayoutControlItem5.Name = "LayoutControlItem5";
            LayoutControlItem5.Size = new System.Drawing.Size(530, 29);
            LayoutControlItem5.Text = "Period";
            LayoutControlItem5.TextSize = new System.Drawing.Size(30, 13);
            // 
            // LayoutControlItem6
            // 
            LayoutControlItem6.Control = btnGetData;
            LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            LayoutControlItem6.Location = new System.Drawing.Point(530, 0);
            LayoutControlItem6.Name = "LayoutControlItem6";
            LayoutControlItem6.Size = new System.Drawing.Size(174, 29);
            LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem6.TextVisible = false;
            // 
            // LayoutControlItem7
            // 
            LayoutControlItem7.Control = chkFilter;
            LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            LayoutControlItem7.Location = new System.Drawing.Point(530, 29);
            LayoutControlItem7.Name = "LayoutControlItem7";
            LayoutControlItem7.Size = new System.Drawing.Size(174, 23);
            LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            LayoutControlItem7.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            EmptySpaceItem2.AllowHotTrack = false;
            EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            EmptySpaceItem2.Location = new System.Drawing.Point(0, 29);
            EmptySpaceItem2.Name = "EmptySpaceItem2";
            EmptySpaceItem2.Size = new System.Drawing.Size(530, 23);
            EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // HIServiceAuditLogReport
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new System.Drawing.Size(748, 516);
            Controls.Add(LayoutControl1);
            Name = "HIServiceAuditLogReport";
            Text = "HI Service Audit Log";
            ((System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)chkFilter.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)rgrpLastApptDate.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)grdClients).EndInit();
            ((System.ComponentModel.ISupportInitialize)gvAuditLog).EndInit();
            ((System.ComponentModel.ISupportInitialize)chkMailingList).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)LayoutControlItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)EmptySpaceItem2).EndInit();
            ResumeLayout(false);

        }

        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
                return _LayoutControl1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControl1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return _LayoutControlGroup1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnExcel
        {
            get
            {
                return _btnExcel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btnExcel_Click;
                if (_btnExcel is object)
                {
                    _btnExcel.Click -= value_Click;
                }

                _btnExcel = value;
                if (_btnExcel is object)
                {
                    _btnExcel.Click += value_Click;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnClose
        {
            get
            {
                return _btnClose;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btnClose_Click;
                if (_btnClose is object)
                {
                    _btnClose.Click -= value_Click;
                }

                _btnClose = value;
                if (_btnClose is object)
                {
                    _btnClose.Click += value_Click;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnPrintPreview
        {
            get
            {
                return _btnPrintPreview;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btnPrintPreview_Click;
                if (_btnPrintPreview is object)
                {
                    _btnPrintPreview.Click -= value_Click;
                }

                _btnPrintPreview = value;
                if (_btnPrintPreview is object)
                {
                    _btnPrintPreview.Click += value_Click;
                }
            }
        }

        internal virtual DevExpress.XtraGrid.GridControl grdClients
        {
            get
            {
                return _grdClients;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grdClients = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvAuditLog
        {
            get
            {
                return _gvAuditLog;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gvAuditLog = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return _LayoutControlItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
                return _LayoutControlItem3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            get
            {
                return _LayoutControlItem4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem4 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return _EmptySpaceItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colHIServiceAuditGUID
        {
            get
            {
                return _colHIServiceAuditGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colHIServiceAuditGUID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colTimestamp
        {
            get
            {
                return _colTimestamp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colTimestamp = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2
        {
            get
            {
                return _LayoutControlGroup2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup2 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnGetData
        {
            get
            {
                return _btnGetData;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_Click = this.btnGetData_Click;
                if (_btnGetData is object)
                {
                    _btnGetData.Click -= value_Click;
                }

                _btnGetData = value;
                if (_btnGetData is object)
                {
                    _btnGetData.Click += value_Click;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.RadioGroup rgrpLastApptDate
        {
            get
            {
                return _rgrpLastApptDate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rgrpLastApptDate = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            get
            {
                return _LayoutControlItem5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem5 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            get
            {
                return _LayoutControlItem6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem6 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkMailingList
        {
            get
            {
                return _chkMailingList;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _chkMailingList = value;
            }
        }

        internal virtual DevExpress.XtraEditors.CheckEdit chkFilter
        {
            get
            {
                return _chkFilter;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_CheckedChanged = this.chkFilter_CheckedChanged;
                if (_chkFilter is object)
                {
                    _chkFilter.CheckedChanged -= value_CheckedChanged;
                }

                _chkFilter = value;
                if (_chkFilter is object)
                {
                    _chkFilter.CheckedChanged += value_CheckedChanged;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7
        {
            get
            {
                return _LayoutControlItem7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem7 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            get
            {
                return _EmptySpaceItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem2 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientGUID
        {
            get
            {
                return _colClientGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientGUID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colHealthIdentifier
        {
            get
            {
                return _colHealthIdentifier;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colHealthIdentifier = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colOperatorID
        {
            get
            {
                return _colOperatorID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colOperatorID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colHPIO
        {
            get
            {
                return _colHPIO;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colHPIO = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colOperation
        {
            get
            {
                return _colOperation;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colOperation = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colVersion
        {
            get
            {
                return _colVersion;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colVersion = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSentMessageID
        {
            get
            {
                return _colSentMessageID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colSentMessageID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colBatchID
        {
            get
            {
                return _colBatchID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colBatchID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientName
        {
            get
            {
                return _colClientName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientName = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colHPII
        {
            get
            {
                return _colHPII;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colHPII = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colOperatorName
        {
            get
            {
                return _colOperatorName;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colOperatorName = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReceivedMessageID
        {
            get
            {
                return _colReceivedMessageID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colReceivedMessageID = value;
            }
        }

        public HIServiceAuditLogReport() : base()
        {
            Load += HIServiceAuditLogReport_Load;

            // This call is required by the designer.
            InitializeComponent();

            // Add any initialization after the InitializeComponent() call.
            Icon = My.Resources.Resources.bpa;
        }

        private void btnExcel_Click(object sender, EventArgs e)
        {
            MainForm.ExportReportToExcel((DevExpress.XtraGrid.Views.Grid.GridView)grdClients.DefaultView, "HIServiceAuditLogExport", null);
        }

        private void btnPrintPreview_Click(object sender, EventArgs e)
        {
            grdClients.ShowPrintPreview();
        }

        private void HIServiceAuditLogReport_Load(object sender, EventArgs e)
        {
            MainForm.GridShowFindPanelAndDisableFilters(gView);
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void GetData()
        {
            try
            {
                My.MyProject.Forms.MainForm.ShowNewWaitDialog("Generating report...");
                var objHIServiceAuditPr = new MPPresenter.HIServiceAuditReportPresenter(this);
                objHIServiceAuditPr.GetReportData();
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Error retrieving HI Service audit log data.\r\n" + ex.Message, "HI Service Audit Log Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            finally
            {
                My.MyProject.Forms.MainForm.HideNewWaitDialog();
            }
        }

        public DataSet reportdata
        {
            set
            {
                grdClients.DataMember = "";
                if (value is object && value.Tables.Count > 0)
                {
                    grdClients.DataSource = value.Tables[0];
                    gView.BestFitColumns();
                }
                else
                {
                    grdClients.DataSource = null;
                }
            }
        }

        public int filtervalue
        {
            get
            {
                return Conversions.ToInteger(rgrpLastApptDate.EditValue);
            }
        }

        private void btnGetData_Click(object sender, EventArgs e)
        {
            GetData();
        }

        public DevExpress.XtraGrid.Views.Grid.GridView gView
        {
            get
            {
                return gvAuditLog;
            }
        }

        private void chkFilter_CheckedChanged(object sender, EventArgs e)
        {
            gvAuditLog.OptionsView.ShowAutoFilterRow = chkFilter.Checked;
            if (chkFilter.Checked)
            {
                gvAuditLog.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag;
                gvAuditLog.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default;
            }
            else
            {
                gvAuditLog.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
                gvAuditLog.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
            }
        }

        public void InitialiseFlyout()
        {
        }

        public void ShowFlyout()
        {
        }

        public int UserID
        {
            get
            {
                return default;
            }
        }
    }
}

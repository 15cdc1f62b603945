/*
 * Shows ClientAccess rows in a DevExpress grid where a user can edit per-client permission
 * columns, and hands loading and saving to a presenter. The designer half lays out the grid above
 * a row of buttons and binds the grid to an XPCollection of ClientAccess. It also colours the
 * ManualUpdate and PrimaryPractitioner cells when their value is true. The constructor attaches
 * shared permission editors and filters out every row, then creates the presenter and a refresh
 * helper keyed on ClientAccessGUID. The public get_/set_ methods are how rows and lookup lists
 * reach the grid. Editing a permission cell flags that row's ManualUpdate, and the Apply, OK,
 * Report and client-edit actions all call back into the presenter.
 */
#pragma warning disable
namespace vellaLix.UI
{
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Drawing;
    using System.Windows.Forms;
    using DevExpress.Data.Filtering;
    using DevExpress.Utils;
    using DevExpress.Xpo;
    using DevExpress.XtraGrid;
    using DevExpress.XtraGrid.Columns;
    using DevExpress.XtraGrid.Views.Base;
    using DevExpress.XtraGrid.Views.Grid;
    using DevExpress.XtraLayout;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using vellaLix.Data;
    using vellaLix.MPPresenter;
    
    
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ClientAccessManualUpdateReport
    {
        /// <summary>
        /// Owns xpcClientAccess, which InitializeComponent creates with this container, so
        /// disposing the container disposes that collection too.
        /// </summary>
        private IContainer components;
        
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // Owned components are released only on an explicit Dispose; the finalizer path, with
            // disposing false, skips them.
            if ((disposing && (this.components != null)))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }
        
        //Required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            DevExpress.XtraGrid.GridFormatRule gridFormatRule1 = new DevExpress.XtraGrid.GridFormatRule();
            DevExpress.XtraEditors.FormatConditionRuleValue formatConditionRuleValue1 = new DevExpress.XtraEditors.FormatConditionRuleValue();
            DevExpress.XtraGrid.GridFormatRule gridFormatRule2 = new DevExpress.XtraGrid.GridFormatRule();
            DevExpress.XtraEditors.FormatConditionRuleValue formatConditionRuleValue2 = new DevExpress.XtraEditors.FormatConditionRuleValue();
            this.colManualUpdate = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colPrimaryPractitioner = new DevExpress.XtraGrid.Columns.GridColumn();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.btnExcel = new DevExpress.XtraEditors.SimpleButton();
            this.btnPrint = new DevExpress.XtraEditors.SimpleButton();
            this.btnApply = new DevExpress.XtraEditors.SimpleButton();
            this.btnCancel = new DevExpress.XtraEditors.SimpleButton();
            this.btnOK = new DevExpress.XtraEditors.SimpleButton();
            this.grdClientAccess = new DevExpress.XtraGrid.GridControl();
            this.xpcClientAccess = new DevExpress.Xpo.XPCollection(this.components);
            this.gvClientAccess = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colUser = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colUserKey = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ddUser = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.colClientAccessGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colClient = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colClientKey = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ddClient = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.colConsultations = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colHistory = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colDemographics = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colDocuments = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colEditClient = new DevExpress.XtraGrid.Columns.GridColumn();
            this.btnClientEdit = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            this.lnkEditClient = new DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
            this.btnReport = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdClientAccess)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.xpcClientAccess)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvClientAccess)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddUser)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddClient)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnClientEdit)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.lnkEditClient)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).BeginInit();
            this.SuspendLayout();
            // 
            // colManualUpdate
            // 
            this.colManualUpdate.FieldName = "ManualUpdate";
            this.colManualUpdate.Name = "colManualUpdate";
            this.colManualUpdate.OptionsColumn.AllowEdit = false;
            this.colManualUpdate.OptionsColumn.ReadOnly = true;
            // 
            // colPrimaryPractitioner
            // 
            this.colPrimaryPractitioner.FieldName = "PrimaryPractitioner";
            this.colPrimaryPractitioner.Name = "colPrimaryPractitioner";
            this.colPrimaryPractitioner.OptionsColumn.AllowEdit = false;
            this.colPrimaryPractitioner.OptionsColumn.ReadOnly = true;
            this.colPrimaryPractitioner.Visible = true;
            this.colPrimaryPractitioner.VisibleIndex = 2;
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.Controls.Add(this.btnExcel);
            this.LayoutControl1.Controls.Add(this.btnPrint);
            this.LayoutControl1.Controls.Add(this.btnApply);
            this.LayoutControl1.Controls.Add(this.btnCancel);
            this.LayoutControl1.Controls.Add(this.btnOK);
            this.LayoutControl1.Controls.Add(this.grdClientAccess);
            this.LayoutControl1.Controls.Add(this.btnReport);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(1024, 537);
            this.LayoutControl1.TabIndex = 0;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // btnExcel
            // 
            this.btnExcel.Image = global::vellaLix.UI.My.Resources.Resources.excel16;
            this.btnExcel.Location = new System.Drawing.Point(139, 503);
            this.btnExcel.Name = "btnExcel";
            this.btnExcel.Size = new System.Drawing.Size(125, 22);
            this.btnExcel.StyleController = this.LayoutControl1;
            this.btnExcel.TabIndex = 11;
            this.btnExcel.Text = "Export to Excel";
            this.btnExcel.Click += new System.EventHandler(this.btnExcel_Click);
            // 
            // btnPrint
            // 
            this.btnPrint.Image = global::vellaLix.UI.My.Resources.Resources.printer_16;
            this.btnPrint.Location = new System.Drawing.Point(12, 503);
            this.btnPrint.Name = "btnPrint";
            this.btnPrint.Size = new System.Drawing.Size(123, 22);
            this.btnPrint.StyleController = this.LayoutControl1;
            this.btnPrint.TabIndex = 10;
            this.btnPrint.Text = "Print Preview...";
            this.btnPrint.Click += new System.EventHandler(this.btnPrint_Click);
            // 
            // btnApply
            // 
            this.btnApply.Location = new System.Drawing.Point(933, 503);
            this.btnApply.Name = "btnApply";
            this.btnApply.Size = new System.Drawing.Size(79, 22);
            this.btnApply.StyleController = this.LayoutControl1;
            this.btnApply.TabIndex = 8;
            this.btnApply.Text = "Apply changes";
            this.btnApply.Click += new System.EventHandler(this.btnApply_Click);
            // 
            // btnCancel
            // 
            this.btnCancel.Location = new System.Drawing.Point(841, 503);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(88, 22);
            this.btnCancel.StyleController = this.LayoutControl1;
            this.btnCancel.TabIndex = 7;
            this.btnCancel.Text = "&Cancel";
            this.btnCancel.Click += new System.EventHandler(this.btnCancel_Click);
            // 
            // btnOK
            // 
            this.btnOK.Location = new System.Drawing.Point(723, 503);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(114, 22);
            this.btnOK.StyleController = this.LayoutControl1;
            this.btnOK.TabIndex = 6;
            this.btnOK.Text = "&OK";
            this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
            // 
            // grdClientAccess
            // 
            this.grdClientAccess.DataSource = this.xpcClientAccess;
            this.grdClientAccess.Location = new System.Drawing.Point(12, 38);
            this.grdClientAccess.MainView = this.gvClientAccess;
            this.grdClientAccess.Name = "grdClientAccess";
            this.grdClientAccess.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
                this.ddClient,
                this.lnkEditClient,
                this.btnClientEdit,
                this.ddUser});
            this.grdClientAccess.ShowOnlyPredefinedDetails = true;
            this.grdClientAccess.Size = new System.Drawing.Size(1000, 461);
            this.grdClientAccess.TabIndex = 4;
            this.grdClientAccess.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
                this.gvClientAccess});
            // 
            // xpcClientAccess
            // 
            this.xpcClientAccess.BindingBehavior = DevExpress.Xpo.CollectionBindingBehavior.AllowNone;
            this.xpcClientAccess.ObjectType = typeof(vellaLix.Data.ClientAccess);
            // 
            // gvClientAccess
            // 
            this.gvClientAccess.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
                this.colUser,
                this.colUserKey,
                this.colClientAccessGUID,
                this.colClient,
                this.colClientKey,
                this.colPrimaryPractitioner,
                this.colConsultations,
                this.colHistory,
                this.colDemographics,
                this.colManualUpdate,
                this.colDocuments,
                this.colEditClient});
            this.gvClientAccess.CustomizationFormBounds = new System.Drawing.Rectangle(1068, 506, 216, 183);
            gridFormatRule1.Column = this.colManualUpdate;
            gridFormatRule1.ColumnApplyTo = this.colManualUpdate;
            gridFormatRule1.Name = "Format0";
            formatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            formatConditionRuleValue1.PredefinedName = "Green Fill";
            formatConditionRuleValue1.Value1 = true;
            gridFormatRule1.Rule = formatConditionRuleValue1;
            gridFormatRule2.Column = this.colPrimaryPractitioner;
            gridFormatRule2.ColumnApplyTo = this.colPrimaryPractitioner;
            gridFormatRule2.Name = "Format1";
            formatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            formatConditionRuleValue2.PredefinedName = "Yellow Fill, Yellow Text";
            formatConditionRuleValue2.Value1 = true;
            gridFormatRule2.Rule = formatConditionRuleValue2;
            this.gvClientAccess.FormatRules.Add(gridFormatRule1);
            this.gvClientAccess.FormatRules.Add(gridFormatRule2);
            this.gvClientAccess.GridControl = this.grdClientAccess;
            this.gvClientAccess.Name = "gvClientAccess";
            this.gvClientAccess.OptionsDetail.AllowZoomDetail = false;
            this.gvClientAccess.OptionsDetail.EnableMasterViewMode = false;
            this.gvClientAccess.OptionsDetail.ShowDetailTabs = false;
            this.gvClientAccess.OptionsDetail.SmartDetailExpand = false;
            this.gvClientAccess.OptionsFind.AlwaysVisible = true;
            this.gvClientAccess.OptionsFind.FindFilterColumns = "Client!Key";
            this.gvClientAccess.OptionsView.EnableAppearanceEvenRow = true;
            this.gvClientAccess.OptionsView.EnableAppearanceOddRow = true;
            this.gvClientAccess.OptionsView.ShowDetailButtons = false;
            this.gvClientAccess.CellValueChanged += new DevExpress.XtraGrid.Views.Base.CellValueChangedEventHandler(this.gvClientAccess_CellValueChanged);
            // 
            // colUser
            // 
            this.colUser.FieldName = "User!";
            this.colUser.Name = "colUser";
            // 
            // colUserKey
            // 
            this.colUserKey.ColumnEdit = this.ddUser;
            this.colUserKey.FieldName = "User!Key";
            this.colUserKey.Name = "colUserKey";
            this.colUserKey.Visible = true;
            this.colUserKey.VisibleIndex = 0;
            // 
            // ddUser
            // 
            this.ddUser.AutoHeight = false;
            this.ddUser.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
                new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddUser.DisplayMember = "UserFirstLastName";
            this.ddUser.Name = "ddUser";
            this.ddUser.ValueMember = "UserID";
            // 
            // colClientAccessGUID
            // 
            this.colClientAccessGUID.FieldName = "ClientAccessGUID";
            this.colClientAccessGUID.Name = "colClientAccessGUID";
            // 
            // colClient
            // 
            this.colClient.FieldName = "Client!";
            this.colClient.Name = "colClient";
            // 
            // colClientKey
            // 
            this.colClientKey.ColumnEdit = this.ddClient;
            this.colClientKey.FieldName = "Client!Key";
            this.colClientKey.Name = "colClientKey";
            this.colClientKey.OptionsColumn.AllowEdit = false;
            this.colClientKey.OptionsColumn.ReadOnly = true;
            this.colClientKey.Visible = true;
            this.colClientKey.VisibleIndex = 1;
            // 
            // ddClient
            // 
            this.ddClient.AutoHeight = false;
            this.ddClient.DisplayMember = "ClientFirstLastName";
            this.ddClient.Name = "ddClient";
            this.ddClient.ValueMember = "ClientGUID";
            // 
            // colConsultations
            // 
            this.colConsultations.FieldName = "Consultations";
            this.colConsultations.Name = "colConsultations";
            this.colConsultations.Visible = true;
            this.colConsultations.VisibleIndex = 3;
            // 
            // colHistory
            // 
            this.colHistory.FieldName = "History";
            this.colHistory.Name = "colHistory";
            this.colHistory.Visible = true;
            this.colHistory.VisibleIndex = 4;
            // 
            // colDemographics
            // 
            this.colDemographics.FieldName = "Demographics";
            this.colDemographics.Name = "colDemographics";
            this.colDemographics.Visible = true;
            this.colDemographics.VisibleIndex = 5;
            // 
            // colDocuments
            // 
            this.colDocuments.FieldName = "Documents";
            this.colDocuments.Name = "colDocuments";
            this.colDocuments.Visible = true;
            this.colDocuments.VisibleIndex = 6;
            // 
            // colEditClient
            // 
            this.colEditClient.Caption = "Edit...";
            this.colEditClient.ColumnEdit = this.btnClientEdit;
            this.colEditClient.Name = "colEditClient";
            this.colEditClient.OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.False;
            this.colEditClient.Visible = true;
            this.colEditClient.VisibleIndex = 7;
            // 
            // btnClientEdit
            // 
            this.btnClientEdit.AutoHeight = false;
            this.btnClientEdit.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
                new DevExpress.XtraEditors.Controls.EditorButton()});
            this.btnClientEdit.Name = "btnClientEdit";
            this.btnClientEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
            this.btnClientEdit.Click += new System.EventHandler(this.btnClientEdit_Click);
            // 
            // lnkEditClient
            // 
            this.lnkEditClient.AutoHeight = false;
            this.lnkEditClient.Name = "lnkEditClient";
            this.lnkEditClient.SingleClick = true;
            // 
            // btnReport
            // 
            this.btnReport.Image = global::vellaLix.UI.My.Resources.Resources.next_16;
            this.btnReport.Location = new System.Drawing.Point(12, 12);
            this.btnReport.Name = "btnReport";
            this.btnReport.Size = new System.Drawing.Size(498, 22);
            this.btnReport.StyleController = this.LayoutControl1;
            this.btnReport.TabIndex = 13;
            this.btnReport.Text = "Get Report";
            this.btnReport.Click += new System.EventHandler(this.btnReport_Click);
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
                this.LayoutControlItem1,
                this.LayoutControlItem3,
                this.LayoutControlItem4,
                this.EmptySpaceItem2,
                this.LayoutControlItem5,
                this.LayoutControlItem7,
                this.LayoutControlItem6,
                this.LayoutControlItem9,
                this.EmptySpaceItem3});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "LayoutControlGroup1";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(1024, 537);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.grdClientAccess;
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 26);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(1004, 465);
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.btnOK;
            this.LayoutControlItem3.Location = new System.Drawing.Point(711, 491);
            this.LayoutControlItem3.MaxSize = new System.Drawing.Size(118, 26);
            this.LayoutControlItem3.MinSize = new System.Drawing.Size(118, 26);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(118, 26);
            this.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.btnCancel;
            this.LayoutControlItem4.Location = new System.Drawing.Point(829, 491);
            this.LayoutControlItem4.MaxSize = new System.Drawing.Size(92, 26);
            this.LayoutControlItem4.MinSize = new System.Drawing.Size(92, 26);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(92, 26);
            this.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.Location = new System.Drawing.Point(256, 491);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(455, 26);
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.btnApply;
            this.LayoutControlItem5.Location = new System.Drawing.Point(921, 491);
            this.LayoutControlItem5.MaxSize = new System.Drawing.Size(83, 26);
            this.LayoutControlItem5.MinSize = new System.Drawing.Size(83, 26);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(83, 26);
            this.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            // 
            // LayoutControlItem7
            // 
            this.LayoutControlItem7.Control = this.btnPrint;
            this.LayoutControlItem7.Location = new System.Drawing.Point(0, 491);
            this.LayoutControlItem7.MaxSize = new System.Drawing.Size(127, 26);
            this.LayoutControlItem7.MinSize = new System.Drawing.Size(127, 26);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(127, 26);
            this.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem7.TextVisible = false;
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.btnExcel;
            this.LayoutControlItem6.Location = new System.Drawing.Point(127, 491);
            this.LayoutControlItem6.MaxSize = new System.Drawing.Size(129, 26);
            this.LayoutControlItem6.MinSize = new System.Drawing.Size(129, 26);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(129, 26);
            this.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem6.TextVisible = false;
            // 
            // LayoutControlItem9
            // 
            this.LayoutControlItem9.Control = this.btnReport;
            this.LayoutControlItem9.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem9.Name = "LayoutControlItem9";
            this.LayoutControlItem9.Size = new System.Drawing.Size(502, 26);
            this.LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem9.TextVisible = false;
            // 
            // EmptySpaceItem3
            // 
            this.EmptySpaceItem3.AllowHotTrack = false;
            this.EmptySpaceItem3.Location = new System.Drawing.Point(502, 0);
            this.EmptySpaceItem3.Name = "EmptySpaceItem3";
            this.EmptySpaceItem3.Size = new System.Drawing.Size(502, 26);
            this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // ClientAccessManualUpdateReport
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6.0F, 13.0F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1024, 537);
            this.Controls.Add(this.LayoutControl1);
            this.Name = "ClientAccessManualUpdateReport";
            this.Text = "Client Access Manual Update Permissions Report";
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControl1)).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.grdClientAccess)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.xpcClientAccess)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gvClientAccess)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddUser)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.ddClient)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.btnClientEdit)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.lnkEditClient)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlGroup1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem3)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutControlItem9)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.EmptySpaceItem3)).EndInit();
            this.ResumeLayout(false);
        }
        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1 { get; set; }
        internal virtual DevExpress.XtraEditors.SimpleButton btnApply { get; set; }
        internal virtual DevExpress.XtraEditors.SimpleButton btnCancel { get; set; }
        internal virtual DevExpress.XtraEditors.SimpleButton btnOK { get; set; }
        internal virtual DevExpress.XtraGrid.GridControl grdClientAccess { get; set; }
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvClientAccess { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4 { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5 { get; set; }
        /// <summary>
        /// Only the grid's first data source: set_ClientAccessList later replaces
        /// grdClientAccess.DataSource with another collection, so the empty criteria set on this
        /// one governs only the view before the first report.
        /// </summary>
        internal virtual DevExpress.Xpo.XPCollection xpcClientAccess { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientAccessGUID { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClient { get; set; }
        /// <summary>
        /// Bound to the client's key and read back as a Guid in btnClientEdit_Click; ddClient
        /// renders it as a name.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientKey { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colUser { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colUserKey { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPrimaryPractitioner { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colConsultations { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colHistory { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colDemographics { get; set; }
        /// <summary>
        /// Has no visible index, yet gvClientAccess_CellValueChanged writes it and the green fill
        /// rule reads it.
        /// </summary>
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colManualUpdate { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colDocuments { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddClient { get; set; }
        internal virtual DevExpress.XtraEditors.SimpleButton btnExcel { get; set; }
        internal virtual DevExpress.XtraEditors.SimpleButton btnPrint { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6 { get; set; }
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colEditClient { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit lnkEditClient { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnClientEdit { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3 { get; set; }
        internal virtual DevExpress.XtraEditors.SimpleButton btnReport { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9 { get; set; }
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddUser { get; set; }
    }
}

namespace vellaLix.UI
{
    public partial class ClientAccessManualUpdateReport : DevExpress.XtraEditors.XtraForm, IClientAccessReport
    {
        /// <summary>
        /// The order matters: editors are attached after InitializeComponent creates the columns,
        /// and the presenter is created only after the collection criteria is set, as noted below.
        /// </summary>
        public ClientAccessManualUpdateReport()
        {
            InitializeComponent();

            ((DevExpress.XtraEditors.Container.EditorContainer)this.grdClientAccess).ExternalRepository = UI.My.MyProject.Forms.MainForm.mpPersistentRepository;
            // The permission editors are looked up by name in the main form's persistent
            // repository rather than built here.
            this.colConsultations.ColumnEdit = ((DevExpress.XtraEditors.Container.EditorContainer)this.grdClientAccess).ExternalRepository.Items["ddConsulationPermissions"];
            this.colHistory.ColumnEdit = ((DevExpress.XtraEditors.Container.EditorContainer)this.grdClientAccess).ExternalRepository.Items["ddHistoryPermissions"];
            this.colDemographics.ColumnEdit = ((DevExpress.XtraEditors.Container.EditorContainer)this.grdClientAccess).ExternalRepository.Items["ddHistoryPermissions"];
            this.colDocuments.ColumnEdit = ((DevExpress.XtraEditors.Container.EditorContainer)this.grdClientAccess).ExternalRepository.Items["ddDocumentPermissions"];

            this.xpcClientAccess.Criteria = CriteriaOperator.Parse("1=0"); //Initialise empty until the report has been requested

            //Presenter has to be after the Xpo Property
            this.presenter = new ClientAccessManualUpdateReportPresenter(this);

            //Create the refresh helper to track user changes
            this.refreshhelper = new GridRefreshHelper(gvClientAccess, "ClientAccessGUID");

        }
        //Functionality that allows us to bind our report to the database connection
        public XPCollection<ClientAccess> get_ClientAccessList()
        {
            // Returns whatever the last set_ClientAccessList call stored, and null before any
            // call.
            return _clientAccessList;
        }
        public void set_ClientAccessList(XPCollection<ClientAccess> Value)
        {
            // The helper is asked to save before the rebind and to load after it; in the reverse
            // order, it would restore against the old rows.
            this.refreshhelper.SaveViewInfo();
            _clientAccessList = Value;
            this.grdClientAccess.DataSource = _clientAccessList;
            this.refreshhelper.LoadViewInfo();
        }
        public void set_ClientList(System.Collections.Generic.ICollection<vellaLix.Data.UserVisibleClientList> value)
        {
            // ddClient turns each Client!Key GUID into a name by matching it to ClientGUID and
            // showing ClientFirstLastName.
            this.ddClient.DataSource = value;
        }
        public void set_UsersList(System.Collections.Generic.ICollection<vellaLix.Data.Users> value)
        {
            // ddUser maps User!Key to a UserID entry and shows its UserFirstLastName.
            this.ddUser.DataSource = value;
        }

        /// <summary>
        /// Set once in the constructor; every button handler below depends on it being non-null.
        /// </summary>
        ClientAccessManualUpdateReportPresenter presenter;
        GridRefreshHelper refreshhelper;
        XPCollection<ClientAccess> _clientAccessList;
        private void btnApply_Click(System.Object sender, System.EventArgs e)
        {
            // Saves through the presenter but leaves the form open for further edits.
            this.presenter.ApplyChanges();
        }

        private void btnOK_Click(System.Object sender, System.EventArgs e)
        {
            // Close runs only after ApplyChanges returns, so an exception there keeps the form
            // open.
            this.presenter.ApplyChanges();
            this.Close();
        }

        private void btnCancel_Click(System.Object sender, System.EventArgs e)
        {
            // Closes without calling ApplyChanges.
            this.Close();
        }

        private void btnPrint_Click(System.Object sender, System.EventArgs e)
        {
            // The grid reports whether printing is possible; without this check the preview call
            // is not attempted and a message is shown instead.
            if (this.grdClientAccess.IsPrintingAvailable)
            {
                this.gvClientAccess.ShowPrintPreview();
            }
            else
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
        }

        private void btnExcel_Click(System.Object sender, System.EventArgs e)
        {
            string user = "ClientAccessManualUpdate";
            // The "yyyyMMdd" pattern turns today's date into eight digits, so the file name is
            // ClientAccessManualUpdate_ followed by those digits.
            string date = Strings.Format(DateAndTime.Today, "yyyyMMdd");
            string filename = string.Format("{0}_{1}", user, date);
            UI.MainForm.ExportReportToExcel(this.gvClientAccess, filename, null);
        }

        private void gvClientAccess_CellValueChanged(object sender, CellValueChangedEventArgs e)
        {
            // Matches on the column's Name, not its FieldName, so renaming a column here changes
            // which edits count.
            string columnName = e.Column.Name;
            switch (columnName)
            {
                // An edit in any of the four permission columns sets ManualUpdate to true on the
                // same row, which also turns on its green fill; a change to ManualUpdate itself
                // matches no case, so the handler cannot loop.
                case var @case when @case == colConsultations.Name:
                case var case1 when case1 == colDemographics.Name:
                case var case2 when case2 == colHistory.Name:
                case var case3 when case3 == colDocuments.Name:
                    {
                        //change on any of the right hand values will make a row dirty
                        gvClientAccess.SetRowCellValue(e.RowHandle, colManualUpdate, true);
                        break;
                    }
            }
        }

        private void btnClientEdit_Click(System.Object sender, System.EventArgs e)
        {
            // When the focused row has no client key, the default Guid is passed to the dialog
            // instead of casting null.
            var clientkey = gvClientAccess.GetFocusedRowCellValue(colClientKey) != null ? (Guid)gvClientAccess.GetFocusedRowCellValue(colClientKey) : default;
            var frm = new UI.ClientAccessView(clientkey);
            frm.StartPosition = FormStartPosition.CenterParent;
            // The list is reloaded only when the dialog returns OK, so a cancelled edit keeps the
            // current rows.
            if (frm.ShowDialog() == DialogResult.OK)
            {
                this.presenter.GetUserManualUpdateClientAccess();
            }
        }


        private void btnReport_Click(System.Object sender, System.EventArgs e)
        {
            // Runs the same presenter load used after a client edit; this is what replaces the
            // empty view set up in the constructor.
            this.presenter.GetUserManualUpdateClientAccess();

        }


    }
}

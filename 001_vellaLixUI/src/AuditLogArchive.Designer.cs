using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class AuditLogArchive : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.IAuditLogArchive
    {
        private System.ComponentModel.IContainer components;
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }


        private vellaLix.MPPresenter.AuditLogArchivePresenter presenter;
        private System.Guid _clientGUID;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            DevExpress.Utils.SuperToolTip SuperToolTip1 = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem1 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem ToolTipItem1 = new DevExpress.Utils.ToolTipItem();
            this.grdAuditLog = new DevExpress.XtraGrid.GridControl();
            this.AuditLogBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.gvAuditLog = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colAuditClientGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ddClient = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.colAuditID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAuditUserID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ddUserList = new DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit();
            this.RepositoryItemGridLookUpEdit1View = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colAuditItem = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAuditAction = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAuditDateTime = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAuditFieldName = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAuditOrigValue = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAuditCurrValue = new DevExpress.XtraGrid.Columns.GridColumn();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.chkAllRecords = new DevExpress.XtraEditors.CheckEdit();
            this.PictureEdit1 = new DevExpress.XtraEditors.PictureEdit();
            this.btnClose = new DevExpress.XtraEditors.SimpleButton();
            this.btnLoad = new DevExpress.XtraEditors.SimpleButton();
            this.dteFrom = new DevExpress.XtraEditors.DateEdit();
            this.dteTo = new DevExpress.XtraEditors.DateEdit();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.SimpleLabelItem1 = new DevExpress.XtraLayout.SimpleLabelItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            ((System.ComponentModel.ISupportInitialize)this.grdAuditLog).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.AuditLogBindingSource).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvAuditLog).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddClient).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddUserList).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemGridLookUpEdit1View).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.chkAllRecords.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PictureEdit1.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.dteFrom.Properties.CalendarTimeProperties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.dteFrom.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.dteTo.Properties.CalendarTimeProperties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.dteTo.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.SimpleLabelItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
            this.SuspendLayout();
            //
            //grdAuditLog
            //
            this.grdAuditLog.DataSource = this.AuditLogBindingSource;
            this.grdAuditLog.Location = new System.Drawing.Point(12, 76);
            this.grdAuditLog.MainView = this.gvAuditLog;
            this.grdAuditLog.Name = "grdAuditLog";
            this.grdAuditLog.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
			this.ddUserList,
			this.ddClient
		});
            this.grdAuditLog.Size = new System.Drawing.Size(760, 476);
            this.grdAuditLog.TabIndex = 0;
            this.grdAuditLog.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvAuditLog });
            //
            //gvAuditLog
            //
            this.gvAuditLog.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
			this.colAuditClientGUID,
			this.colAuditID,
			this.colAuditUserID,
			this.colAuditItem,
			this.colAuditAction,
			this.colAuditDateTime,
			this.colAuditFieldName,
			this.colAuditOrigValue,
			this.colAuditCurrValue
		});
            this.gvAuditLog.GridControl = this.grdAuditLog;
            this.gvAuditLog.Name = "gvAuditLog";
            this.gvAuditLog.OptionsBehavior.Editable = false;
            //
            //colAuditClientGUID
            //
            this.colAuditClientGUID.Caption = "AuditClientGUID";
            this.colAuditClientGUID.ColumnEdit = this.ddClient;
            this.colAuditClientGUID.FieldName = "AuditClientGUID";
            this.colAuditClientGUID.Name = "colAuditClientGUID";
            this.colAuditClientGUID.OptionsColumn.AllowEdit = false;
            this.colAuditClientGUID.Visible = true;
            this.colAuditClientGUID.VisibleIndex = 0;
            //
            //ddClient
            //
            this.ddClient.AutoHeight = false;
            this.ddClient.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.ddClient.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
			new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "Name1"),
			new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Name2")
		});
            this.ddClient.Name = "ddClient";
            this.ddClient.ShowFooter = false;
            this.ddClient.ShowHeader = false;
            //
            //colAuditID
            //
            this.colAuditID.Caption = "AuditID";
            this.colAuditID.FieldName = "AuditID";
            this.colAuditID.Name = "colAuditID";
            //
            //colAuditUserID
            //
            this.colAuditUserID.Caption = "User";
            this.colAuditUserID.ColumnEdit = this.ddUserList;
            this.colAuditUserID.FieldName = "AuditUserID";
            this.colAuditUserID.Name = "colAuditUserID";
            this.colAuditUserID.Visible = true;
            this.colAuditUserID.VisibleIndex = 7;
            this.colAuditUserID.Width = 93;
            //
            //ddUserList
            //
            this.ddUserList.AutoHeight = false;
            this.ddUserList.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
			new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)
		});
            this.ddUserList.Name = "ddUserList";
            this.ddUserList.NullText = "<Not available>";
            this.ddUserList.View = this.RepositoryItemGridLookUpEdit1View;
            //
            //RepositoryItemGridLookUpEdit1View
            //
            this.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus;
            this.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View";
            this.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = false;
            this.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = false;
            //
            //colAuditItem
            //
            this.colAuditItem.Caption = "Item";
            this.colAuditItem.FieldName = "AuditItem";
            this.colAuditItem.Name = "colAuditItem";
            this.colAuditItem.Visible = true;
            this.colAuditItem.VisibleIndex = 1;
            this.colAuditItem.Width = 105;
            //
            //colAuditAction
            //
            this.colAuditAction.Caption = "Action";
            this.colAuditAction.FieldName = "AuditAction";
            this.colAuditAction.Name = "colAuditAction";
            this.colAuditAction.Visible = true;
            this.colAuditAction.VisibleIndex = 2;
            this.colAuditAction.Width = 105;
            //
            //colAuditDateTime
            //
            this.colAuditDateTime.Caption = "Date/Time";
            this.colAuditDateTime.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss";
            this.colAuditDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.colAuditDateTime.FieldName = "AuditDateTime";
            this.colAuditDateTime.Name = "colAuditDateTime";
            this.colAuditDateTime.Visible = true;
            this.colAuditDateTime.VisibleIndex = 3;
            this.colAuditDateTime.Width = 172;
            //
            //colAuditFieldName
            //
            this.colAuditFieldName.Caption = "Field";
            this.colAuditFieldName.FieldName = "AuditFieldName";
            this.colAuditFieldName.Name = "colAuditFieldName";
            this.colAuditFieldName.Visible = true;
            this.colAuditFieldName.VisibleIndex = 4;
            this.colAuditFieldName.Width = 88;
            //
            //colAuditOrigValue
            //
            this.colAuditOrigValue.Caption = "Original Value";
            this.colAuditOrigValue.FieldName = "AuditOrigValue";
            this.colAuditOrigValue.Name = "colAuditOrigValue";
            this.colAuditOrigValue.Visible = true;
            this.colAuditOrigValue.VisibleIndex = 5;
            this.colAuditOrigValue.Width = 88;
            //
            //colAuditCurrValue
            //
            this.colAuditCurrValue.Caption = "New Value";
            this.colAuditCurrValue.FieldName = "AuditCurrValue";
            this.colAuditCurrValue.Name = "colAuditCurrValue";
            this.colAuditCurrValue.Visible = true;
            this.colAuditCurrValue.VisibleIndex = 6;
            this.colAuditCurrValue.Width = 88;
            //
            //LayoutControl1
            //
            this.LayoutControl1.Controls.Add(this.chkAllRecords);
            this.LayoutControl1.Controls.Add(this.PictureEdit1);
            this.LayoutControl1.Controls.Add(this.btnClose);
            this.LayoutControl1.Controls.Add(this.btnLoad);
            this.LayoutControl1.Controls.Add(this.dteFrom);
            this.LayoutControl1.Controls.Add(this.dteTo);
            this.LayoutControl1.Controls.Add(this.grdAuditLog);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroupsRecursive;
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(784, 564);
            this.LayoutControl1.TabIndex = 1;
            this.LayoutControl1.Text = "LayoutControl1";
            //
            //chkAllRecords
            //
            this.chkAllRecords.Location = new System.Drawing.Point(474, 45);
            this.chkAllRecords.Name = "chkAllRecords";
            this.chkAllRecords.Properties.Caption = "All Records";
            this.chkAllRecords.Size = new System.Drawing.Size(95, 19);
            this.chkAllRecords.StyleController = this.LayoutControl1;
            ToolTipTitleItem1.Text = "Administrator Only: \r\nShow all Audit Log Records for the selected period";
            ToolTipItem1.LeftIndent = 6;
            ToolTipItem1.Text = "Checking this box and clicking GO will retrieve all Audit records for the period" + " selected.\r\nIf unchecked (default), only the Audit records for the selected Client" + " will be shown.";
            SuperToolTip1.Items.Add(ToolTipTitleItem1);
            SuperToolTip1.Items.Add(ToolTipItem1);
            this.chkAllRecords.SuperTip = SuperToolTip1;
            this.chkAllRecords.TabIndex = 13;
            //
            //PictureEdit1
            //
            this.PictureEdit1.EditValue = vellaLix.UI.My.Resources.Resources.accounting_48;
            this.PictureEdit1.Location = new System.Drawing.Point(12, 12);
            this.PictureEdit1.Name = "PictureEdit1";
            this.PictureEdit1.Properties.ZoomAccelerationFactor = 1.0D;
            this.PictureEdit1.Size = new System.Drawing.Size(60, 60);
            this.PictureEdit1.StyleController = this.LayoutControl1;
            this.PictureEdit1.TabIndex = 12;
            //
            //btnClose
            //
            this.btnClose.Image = global::vellaLix.UI.My.Resources.Resources.close_16;
            this.btnClose.Location = new System.Drawing.Point(676, 45);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(96, 22);
            this.btnClose.StyleController = this.LayoutControl1;
            this.btnClose.TabIndex = 11;
            this.btnClose.Text = "Close";
            //
            //btnLoad
            //
            this.btnLoad.Image = global::vellaLix.UI.My.Resources.Resources.next_16;
            this.btnLoad.Location = new System.Drawing.Point(276, 45);
            this.btnLoad.Name = "btnLoad";
            this.btnLoad.Size = new System.Drawing.Size(194, 22);
            this.btnLoad.StyleController = this.LayoutControl1;
            this.btnLoad.TabIndex = 10;
            this.btnLoad.Text = "Go";
            //
            //dteFrom
            //
            this.dteFrom.EditValue = null;
            this.dteFrom.Location = new System.Drawing.Point(129, 12);
            this.dteFrom.Name = "dteFrom";
            this.dteFrom.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            this.dteFrom.Size = new System.Drawing.Size(143, 20);
            this.dteFrom.StyleController = this.LayoutControl1;
            this.dteFrom.TabIndex = 9;
            //
            //dteTo
            //
            this.dteTo.EditValue = null;
            this.dteTo.Location = new System.Drawing.Point(129, 45);
            this.dteTo.Name = "dteTo";
            this.dteTo.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            this.dteTo.Size = new System.Drawing.Size(143, 20);
            this.dteTo.StyleController = this.LayoutControl1;
            this.dteTo.TabIndex = 8;
            //
            //LayoutControlGroup1
            //
            this.LayoutControlGroup1.CustomizationFormText = "Root";
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
			this.LayoutControlItem1,
			this.LayoutControlItem2,
			this.LayoutControlItem3,
			this.EmptySpaceItem2,
			this.LayoutControlItem4,
			this.SimpleLabelItem1,
			this.LayoutControlItem5,
			this.LayoutControlItem6,
			this.LayoutControlItem7
		});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(784, 564);
            this.LayoutControlGroup1.TextVisible = false;
            //
            //LayoutControlItem1
            //
            this.LayoutControlItem1.Control = this.grdAuditLog;
            this.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 64);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(764, 480);
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem1.TextVisible = false;
            //
            //LayoutControlItem2
            //
            this.LayoutControlItem2.Control = this.dteFrom;
            this.LayoutControlItem2.CustomizationFormText = "From...";
            this.LayoutControlItem2.Location = new System.Drawing.Point(64, 0);
            this.LayoutControlItem2.MaxSize = new System.Drawing.Size(200, 0);
            this.LayoutControlItem2.MinSize = new System.Drawing.Size(200, 31);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(200, 33);
            this.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem2.Text = "From...";
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(50, 20);
            //
            //LayoutControlItem3
            //
            this.LayoutControlItem3.Control = this.dteTo;
            this.LayoutControlItem3.CustomizationFormText = "To...";
            this.LayoutControlItem3.Location = new System.Drawing.Point(64, 33);
            this.LayoutControlItem3.MaxSize = new System.Drawing.Size(200, 0);
            this.LayoutControlItem3.MinSize = new System.Drawing.Size(200, 31);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(200, 31);
            this.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem3.Text = "To...";
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(50, 20);
            //
            //EmptySpaceItem2
            //
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            this.EmptySpaceItem2.Location = new System.Drawing.Point(561, 33);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(103, 31);
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            //
            //LayoutControlItem4
            //
            this.LayoutControlItem4.Control = this.btnLoad;
            this.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            this.LayoutControlItem4.Location = new System.Drawing.Point(264, 33);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(198, 31);
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextVisible = false;
            //
            //SimpleLabelItem1
            //
            this.SimpleLabelItem1.AllowHotTrack = false;
            this.SimpleLabelItem1.CustomizationFormText = "Select the \"From\" and \"To\" and click \"Go\" to see all database changes made that " + "relate to this Client";
            this.SimpleLabelItem1.Location = new System.Drawing.Point(264, 0);
            this.SimpleLabelItem1.MinSize = new System.Drawing.Size(60, 30);
            this.SimpleLabelItem1.Name = "SimpleLabelItem1";
            this.SimpleLabelItem1.Size = new System.Drawing.Size(500, 33);
            this.SimpleLabelItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.SimpleLabelItem1.Text = "Select the \"From\" and \"To\" and click \"Go\" to see all database changes made that " + "relate to this Client";
            this.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.SimpleLabelItem1.TextSize = new System.Drawing.Size(50, 20);
            //
            //LayoutControlItem5
            //
            this.LayoutControlItem5.Control = this.btnClose;
            this.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            this.LayoutControlItem5.Location = new System.Drawing.Point(664, 33);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(100, 31);
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            //
            //LayoutControlItem6
            //
            this.LayoutControlItem6.Control = this.PictureEdit1;
            this.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            this.LayoutControlItem6.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(64, 64);
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem6.TextVisible = false;
            //
            //LayoutControlItem7
            //
            this.LayoutControlItem7.Control = this.chkAllRecords;
            this.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            this.LayoutControlItem7.Location = new System.Drawing.Point(462, 33);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(99, 31);
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem7.TextVisible = false;
            //
            //AuditLogArchive
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6.0F, 13.0F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(784, 564);
            this.Controls.Add(this.LayoutControl1);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "AuditLogArchive";
            ((System.ComponentModel.ISupportInitialize)this.grdAuditLog).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.AuditLogBindingSource).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvAuditLog).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddClient).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddUserList).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemGridLookUpEdit1View).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.chkAllRecords.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PictureEdit1.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.dteFrom.Properties.CalendarTimeProperties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.dteFrom.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.dteTo.Properties.CalendarTimeProperties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.dteTo.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.SimpleLabelItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
            this.ResumeLayout(false);
        }

        internal virtual DevExpress.XtraGrid.GridControl grdAuditLog
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _grdAuditLog; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _grdAuditLog = value; }
        }
        private DevExpress.XtraGrid.GridControl _grdAuditLog;

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvAuditLog
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _gvAuditLog; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _gvAuditLog = value; }
        }
        private DevExpress.XtraGrid.Views.Grid.GridView _gvAuditLog;
        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControl1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControl1 = value; }
        }
        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlGroup1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlGroup1 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlItem1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlItem1 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
        internal virtual DevExpress.XtraEditors.DateEdit dteFrom
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _dteFrom; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _dteFrom = value; }
        }
        private DevExpress.XtraEditors.DateEdit _dteFrom;
        internal virtual DevExpress.XtraEditors.DateEdit dteTo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _dteTo; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _dteTo = value; }
        }
        private DevExpress.XtraEditors.DateEdit _dteTo;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlItem2; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlItem2 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlItem3; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlItem3 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
        internal virtual DevExpress.XtraEditors.SimpleButton btnLoad
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btnLoad; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value_Click = new System.EventHandler(this.btnLoad_Click);
                if (_btnLoad != null) {
                    _btnLoad.Click -= value_Click;
                }
                _btnLoad = value;
                if (_btnLoad != null) {
                    _btnLoad.Click += value_Click;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnLoad;
        private void btnLoad_Click(object sender, System.EventArgs e)
        {
            if (ValidateInputs()) {
                var currentCursor = System.Windows.Forms.Cursor.Current;
                try {
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor;
                    presenter.GetAuditLogList();
                } finally {
                    System.Windows.Forms.Cursor.Current = currentCursor;
                }
            }
        }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _EmptySpaceItem2; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _EmptySpaceItem2 = value; }
        }
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlItem4; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlItem4 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
        internal virtual DevExpress.XtraLayout.SimpleLabelItem SimpleLabelItem1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _SimpleLabelItem1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _SimpleLabelItem1 = value; }
        }
        private DevExpress.XtraLayout.SimpleLabelItem _SimpleLabelItem1;
        internal virtual System.Windows.Forms.BindingSource AuditLogBindingSource
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _AuditLogBindingSource; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _AuditLogBindingSource = value; }
        }
        private System.Windows.Forms.BindingSource _AuditLogBindingSource;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuditID
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colAuditID; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colAuditID = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAuditID;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuditItem
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colAuditItem; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colAuditItem = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAuditItem;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuditAction
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colAuditAction; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colAuditAction = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAuditAction;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuditDateTime
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colAuditDateTime; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colAuditDateTime = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAuditDateTime;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuditClientGUID
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colAuditClientGUID; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colAuditClientGUID = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAuditClientGUID;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuditFieldName
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colAuditFieldName; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colAuditFieldName = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAuditFieldName;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuditOrigValue
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colAuditOrigValue; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colAuditOrigValue = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAuditOrigValue;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuditCurrValue
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colAuditCurrValue; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colAuditCurrValue = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAuditCurrValue;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuditUserID
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _colAuditUserID; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _colAuditUserID = value; }
        }
        private DevExpress.XtraGrid.Columns.GridColumn _colAuditUserID;
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit ddUserList
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _ddUserList; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _ddUserList = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit _ddUserList;
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView RepositoryItemGridLookUpEdit1View
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _RepositoryItemGridLookUpEdit1View; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _RepositoryItemGridLookUpEdit1View = value; }
        }
        private DevExpress.XtraGrid.Views.Grid.GridView _RepositoryItemGridLookUpEdit1View;
        internal virtual DevExpress.XtraEditors.SimpleButton btnClose
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _btnClose; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value_Click = new System.EventHandler(this.btnClose_Click);
                if (_btnClose != null) {
                    _btnClose.Click -= value_Click;
                }
                _btnClose = value;
                if (_btnClose != null) {
                    _btnClose.Click += value_Click;
                }
            }
        }
        private DevExpress.XtraEditors.SimpleButton _btnClose;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlItem5; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlItem5 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;
        internal virtual DevExpress.XtraEditors.PictureEdit PictureEdit1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _PictureEdit1; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _PictureEdit1 = value; }
        }
        private DevExpress.XtraEditors.PictureEdit _PictureEdit1;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlItem6; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlItem6 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;
        internal virtual DevExpress.XtraEditors.CheckEdit chkAllRecords
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _chkAllRecords; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _chkAllRecords = value; }
        }
        private DevExpress.XtraEditors.CheckEdit _chkAllRecords;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _LayoutControlItem7; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LayoutControlItem7 = value; }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddClient
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get { return _ddClient; }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _ddClient = value; }
        }
        private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _ddClient;

        public string FromDate {
            get { return Strings.Format(dteFrom.DateTime, "yyyy-MM-dd"); }
            set { dteFrom.DateTime = Conversions.ToDate(value); }
        }

        public string ToDate {
            //Add a day to pull in records up to 11:59pm on the selected date
            get { return Strings.Format(DateAndTime.DateAdd(DateInterval.Day, 1, dteTo.DateTime), "yyyy-MM-dd"); }
            set { dteTo.DateTime = Conversions.ToDate(value); }
        }

        private bool ValidateInputs()
        {
            if (string.IsNullOrEmpty(this.ToDate)) {
                DevExpress.XtraEditors.XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                return false;
            } else if (string.IsNullOrEmpty(this.FromDate)) {
                DevExpress.XtraEditors.XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                return false;
            } else if (System.DateTime.Compare(Conversions.ToDate(this.ToDate), Conversions.ToDate(this.FromDate)) < 0) {
                DevExpress.XtraEditors.XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                return false;
            } else {
                return true;
            }
        }

        private void AuditLog_Load(object sender, System.EventArgs e)
        {
            // Set the icon for the form
            this.Icon = vellaLix.UI.My.Resources.Resources.bpa;
            presenter = new vellaLix.MPPresenter.AuditLogArchivePresenter(this);
            dteFrom.DateTime = DateAndTime.DateAdd(DateInterval.Day, -7, System.DateTime.Today);
            dteTo.DateTime = System.DateTime.Today;
        }

        public System.Data.DataTable AuditLogList {
            set {
                AuditLogBindingSource.SuspendBinding();
                AuditLogBindingSource.DataSource = value;
                AuditLogBindingSource.ResumeBinding();
            }
        }

        public DevExpress.Xpo.XPCollection<vellaLix.Data.Users> UserList {
            set {
                ddUserList.DataSource = value;
                ddUserList.ValueMember = "UserID";
                ddUserList.DisplayMember = "UserFirstLastName";
            }
        }

        public System.Collections.Generic.ICollection<vellaLix.Data.UserVisibleClientList> ClientList {
            set {
                ddClient.DataSource = value;
                ddClient.DisplayMember = "ClientFirstLastName";
                ddClient.ValueMember = "ClientGUID";
            }
        }

        public System.Guid ClientGUID {
            get { return _clientGUID; }
            set { _clientGUID = value; }
        }

        public AuditLogArchive(System.Guid ClientGUIDCurrent, string ClientName)
        {
            this.Load += AuditLog_Load;
            InitializeComponent();
            _clientGUID = ClientGUIDCurrent;
			this.Text = "Audit Log - " + ClientName;
        }

        private void btnClose_Click(object sender, System.EventArgs e)
        {
            this.Close();
        }

        public bool AllRecords {
            get { return chkAllRecords.Checked; }
        }
    }
}

namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ClientSMSBroadcast : System.Windows.Forms.UserControl, vellaLix.MPPresenter.IClientSegment, IMaintenanceControlGrid
    {

        //UserControl overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            DevExpress.Utils.SerializableAppearanceObject serializableAppearanceObject4 = new DevExpress.Utils.SerializableAppearanceObject();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ClientSegmentView));
            this.MaintenanceGridControl = new DevExpress.XtraGrid.GridControl();
            this.gvSegmentClients = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colClientSegmentGUID = new DevExpress.XtraGrid.Columns.GridColumn();
            this.gcolIsSelectedLeft = new DevExpress.XtraGrid.Columns.GridColumn();
            this.RepositoryItemCheckEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.colClientSegment = new DevExpress.XtraGrid.Columns.GridColumn();
            this.repoSegmentLUE = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.colSegmentClient = new DevExpress.XtraGrid.Columns.GridColumn();
            this.repoSegmentClientLUE = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.gcolDeleteSegmentClient = new DevExpress.XtraGrid.Columns.GridColumn();
            this.repoDeleteSegmentClientBE = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.sbSegmentClearSelection = new DevExpress.XtraEditors.SimpleButton();
            this.sbSegmentSelectAll = new DevExpress.XtraEditors.SimpleButton();
            this.sbSMSBroadcast = new DevExpress.XtraEditors.SimpleButton();
            this.ceGroupAllocationList = new DevExpress.XtraEditors.CheckEdit();
            this.gcClientListAllocation = new DevExpress.XtraGrid.GridControl();
            this.gvClientListAllocation = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.GridColumn1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colIsSelected = new DevExpress.XtraGrid.Columns.GridColumn();
            this.repoIsSelectedCE = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            this.colSegment = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colClient = new DevExpress.XtraGrid.Columns.GridColumn();
            this.RepositoryItemLookUpEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.RepositoryItemLookUpEdit2 = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            this.ceIncludeClientsWithExistingSegments = new DevExpress.XtraEditors.CheckEdit();
            this.sbSelectNone = new DevExpress.XtraEditors.SimpleButton();
            this.sbSelectAll = new DevExpress.XtraEditors.SimpleButton();
            this.sbRefreshClientList = new DevExpress.XtraEditors.SimpleButton();
            this.sbPreviewResult = new DevExpress.XtraEditors.SimpleButton();
            this.ccbSegmentForUnlisted = new DevExpress.XtraEditors.CheckedComboBoxEdit();
            this.ceGroupBySegment = new DevExpress.XtraEditors.CheckEdit();
            this.ccbSegments = new DevExpress.XtraEditors.CheckedComboBoxEdit();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.TabbedControlGroup1 = new DevExpress.XtraLayout.TabbedControlGroup();
            this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem13 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem14 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem5 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
            this.SplitterItem1 = new DevExpress.XtraLayout.SplitterItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            ((System.ComponentModel.ISupportInitialize)this.MaintenanceGridControl).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvSegmentClients).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemCheckEdit1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoSegmentLUE).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoSegmentClientLUE).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoDeleteSegmentClientBE).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.ceGroupAllocationList.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gcClientListAllocation).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.gvClientListAllocation).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.repoIsSelectedCE).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemLookUpEdit1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemLookUpEdit2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ceIncludeClientsWithExistingSegments.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ccbSegmentForUnlisted.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ceGroupBySegment.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ccbSegments.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.TabbedControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitterItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
            this.SuspendLayout();
            // 
            // MaintenanceGridControl
            // 
            this.MaintenanceGridControl.Location = new System.Drawing.Point(24, 80);
            this.MaintenanceGridControl.MainView = this.gvSegmentClients;
            this.MaintenanceGridControl.Name = "MaintenanceGridControl";
            this.MaintenanceGridControl.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.repoSegmentLUE,
            this.repoSegmentClientLUE,
            this.RepositoryItemCheckEdit1,
            this.repoDeleteSegmentClientBE});
            this.MaintenanceGridControl.ShowOnlyPredefinedDetails = true;
            this.MaintenanceGridControl.Size = new System.Drawing.Size(730, 419);
            this.MaintenanceGridControl.TabIndex = 1;
            this.MaintenanceGridControl.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvSegmentClients});
            // 
            // gvSegmentClients
            // 
            this.gvSegmentClients.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colClientSegmentGUID,
            this.gcolIsSelectedLeft,
            this.colClientSegment,
            this.colSegmentClient,
            this.gcolDeleteSegmentClient});
            this.gvSegmentClients.GridControl = this.MaintenanceGridControl;
            this.gvSegmentClients.Name = "gvSegmentClients";
            this.gvSegmentClients.OptionsView.EnableAppearanceEvenRow = true;
            this.gvSegmentClients.OptionsView.EnableAppearanceOddRow = true;
            this.gvSegmentClients.OptionsView.ShowGroupPanel = false;
            this.gvSegmentClients.OptionsView.ShowIndicator = false;
            // 
            // colClientSegmentGUID
            // 
            this.colClientSegmentGUID.AppearanceHeader.Options.UseTextOptions = true;
            this.colClientSegmentGUID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.colClientSegmentGUID.Caption = IDField;
            this.colClientSegmentGUID.FieldName = IDField;
            this.colClientSegmentGUID.Name = "colClientSegmentGUID";
            // 
            // gcolIsSelectedLeft
            // 
            this.gcolIsSelectedLeft.AppearanceHeader.Image = global::vellaLix.UI.My.Resources.Resources.okAll_16;
            this.gcolIsSelectedLeft.AppearanceHeader.Options.UseImage = true;
            this.gcolIsSelectedLeft.AppearanceHeader.Options.UseTextOptions = true;
            this.gcolIsSelectedLeft.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.gcolIsSelectedLeft.Caption = " ";
            this.gcolIsSelectedLeft.ColumnEdit = this.RepositoryItemCheckEdit1;
            this.gcolIsSelectedLeft.FieldName = "IsSelected";
            this.gcolIsSelectedLeft.ImageAlignment = System.Drawing.StringAlignment.Center;
            this.gcolIsSelectedLeft.MaxWidth = 32;
            this.gcolIsSelectedLeft.MinWidth = 32;
            this.gcolIsSelectedLeft.Name = "gcolIsSelectedLeft";
            this.gcolIsSelectedLeft.Visible = true;
            this.gcolIsSelectedLeft.VisibleIndex = 0;
            this.gcolIsSelectedLeft.Width = 32;
            // 
            // RepositoryItemCheckEdit1
            // 
            this.RepositoryItemCheckEdit1.AutoHeight = false;
            this.RepositoryItemCheckEdit1.Caption = "Check";
            this.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1";
            // 
            // colClientSegment
            // 
            this.colClientSegment.Caption = "Segment Name";
            this.colClientSegment.ColumnEdit = this.repoSegmentLUE;
            this.colClientSegment.FieldName = "Segment!";
            this.colClientSegment.Name = "colClientSegment";
            this.colClientSegment.Visible = true;
            this.colClientSegment.VisibleIndex = 1;
            this.colClientSegment.Width = 267;
            // 
            // repoSegmentLUE
            // 
            this.repoSegmentLUE.AutoHeight = false;
            this.repoSegmentLUE.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.repoSegmentLUE.Name = "repoSegmentLUE";
            // 
            // colSegmentClient
            // 
            this.colSegmentClient.Caption = "Client Name";
            this.colSegmentClient.ColumnEdit = this.repoSegmentClientLUE;
            this.colSegmentClient.FieldName = "Client!Key";
            this.colSegmentClient.Name = "colSegmentClient";
            this.colSegmentClient.OptionsColumn.AllowEdit = false;
            this.colSegmentClient.OptionsColumn.AllowFocus = false;
            this.colSegmentClient.Visible = true;
            this.colSegmentClient.VisibleIndex = 2;
            this.colSegmentClient.Width = 743;
            // 
            // repoSegmentClientLUE
            // 
            this.repoSegmentClientLUE.AutoHeight = false;
            this.repoSegmentClientLUE.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.repoSegmentClientLUE.Name = "repoSegmentClientLUE";
            // 
            // gcolDeleteSegmentClient
            // 
            this.gcolDeleteSegmentClient.Caption = " ";
            this.gcolDeleteSegmentClient.ColumnEdit = this.repoDeleteSegmentClientBE;
            this.gcolDeleteSegmentClient.MaxWidth = 35;
            this.gcolDeleteSegmentClient.MinWidth = 35;
            this.gcolDeleteSegmentClient.Name = "gcolDeleteSegmentClient";
            this.gcolDeleteSegmentClient.Visible = true;
            this.gcolDeleteSegmentClient.VisibleIndex = 3;
            this.gcolDeleteSegmentClient.Width = 35;
            // 
            // repoDeleteSegmentClientBE
            // 
            this.repoDeleteSegmentClientBE.AutoHeight = false;
            this.repoDeleteSegmentClientBE.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, global::vellaLix.UI.My.Resources.Resources.delete_16, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject4, "", null, null, true)});
            this.repoDeleteSegmentClientBE.Name = "repoDeleteSegmentClientBE";
            this.repoDeleteSegmentClientBE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.Controls.Add(this.sbSegmentClearSelection);
            this.LayoutControl1.Controls.Add(this.sbSegmentSelectAll);
            this.LayoutControl1.Controls.Add(this.sbSMSBroadcast);
            this.LayoutControl1.Controls.Add(this.ceGroupAllocationList);
            this.LayoutControl1.Controls.Add(this.gcClientListAllocation);
            this.LayoutControl1.Controls.Add(this.ceIncludeClientsWithExistingSegments);
            this.LayoutControl1.Controls.Add(this.sbSelectNone);
            this.LayoutControl1.Controls.Add(this.sbSelectAll);
            this.LayoutControl1.Controls.Add(this.sbRefreshClientList);
            this.LayoutControl1.Controls.Add(this.sbPreviewResult);
            this.LayoutControl1.Controls.Add(this.ccbSegmentForUnlisted);
            this.LayoutControl1.Controls.Add(this.ceGroupBySegment);
            this.LayoutControl1.Controls.Add(this.ccbSegments);
            this.LayoutControl1.Controls.Add(this.MaintenanceGridControl);
            this.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(902, 364, 250, 350);
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(778, 549);
            this.LayoutControl1.TabIndex = 2;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // sbSegmentClearSelection
            // 
            this.sbSegmentClearSelection.Image = global::vellaLix.UI.My.Resources.Resources.Delete16;
            this.sbSegmentClearSelection.Location = new System.Drawing.Point(135, 503);
            this.sbSegmentClearSelection.Name = "sbSegmentClearSelection";
            this.sbSegmentClearSelection.Size = new System.Drawing.Size(112, 22);
            this.sbSegmentClearSelection.StyleController = this.LayoutControl1;
            this.sbSegmentClearSelection.TabIndex = 8;
            this.sbSegmentClearSelection.Text = "Clear Selection";
            // 
            // sbSegmentSelectAll
            // 
            this.sbSegmentSelectAll.Image = (System.Drawing.Image)resources.GetObject("sbSegmentSelectAll.Image");
            this.sbSegmentSelectAll.Location = new System.Drawing.Point(24, 503);
            this.sbSegmentSelectAll.Name = "sbSegmentSelectAll";
            this.sbSegmentSelectAll.Size = new System.Drawing.Size(107, 22);
            this.sbSegmentSelectAll.StyleController = this.LayoutControl1;
            this.sbSegmentSelectAll.TabIndex = 8;
            this.sbSegmentSelectAll.Text = "Select All";
            // 
            // sbSMSBroadcast
            // 
            this.sbSMSBroadcast.Image = global::vellaLix.UI.My.Resources.Resources.mail_next_24;
            this.sbSMSBroadcast.Location = new System.Drawing.Point(633, 46);
            this.sbSMSBroadcast.Name = "sbSMSBroadcast";
            this.sbSMSBroadcast.Size = new System.Drawing.Size(121, 30);
            this.sbSMSBroadcast.StyleController = this.LayoutControl1;
            this.sbSMSBroadcast.TabIndex = 11;
            this.sbSMSBroadcast.Text = "SMS Broadcast...";
            // 
            // ceGroupAllocationList
            // 
            this.ceGroupAllocationList.Location = new System.Drawing.Point(481, 46);
            this.ceGroupAllocationList.Name = "ceGroupAllocationList";
            this.ceGroupAllocationList.Properties.Caption = "Group by Segment";
            this.ceGroupAllocationList.Size = new System.Drawing.Size(115, 19);
            this.ceGroupAllocationList.StyleController = this.LayoutControl1;
            this.ceGroupAllocationList.TabIndex = 5;
            // 
            // gcClientListAllocation
            // 
            this.gcClientListAllocation.Location = new System.Drawing.Point(262, 72);
            this.gcClientListAllocation.MainView = this.gvClientListAllocation;
            this.gcClientListAllocation.Name = "gcClientListAllocation";
            this.gcClientListAllocation.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.RepositoryItemLookUpEdit1,
            this.RepositoryItemLookUpEdit2,
            this.repoIsSelectedCE});
            this.gcClientListAllocation.ShowOnlyPredefinedDetails = true;
            this.gcClientListAllocation.Size = new System.Drawing.Size(492, 453);
            this.gcClientListAllocation.TabIndex = 3;
            this.gcClientListAllocation.UseEmbeddedNavigator = true;
            this.gcClientListAllocation.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gvClientListAllocation});
            // 
            // gvClientListAllocation
            // 
            this.gvClientListAllocation.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.GridColumn1,
            this.colIsSelected,
            this.colSegment,
            this.colClient});
            this.gvClientListAllocation.GridControl = this.gcClientListAllocation;
            this.gvClientListAllocation.Name = "gvClientListAllocation";
            this.gvClientListAllocation.OptionsFind.AlwaysVisible = true;
            this.gvClientListAllocation.OptionsView.EnableAppearanceEvenRow = true;
            this.gvClientListAllocation.OptionsView.EnableAppearanceOddRow = true;
            this.gvClientListAllocation.OptionsView.ShowGroupPanel = false;
            this.gvClientListAllocation.OptionsView.ShowIndicator = false;
            // 
            // GridColumn1
            // 
            this.GridColumn1.Caption = IDField;
            this.GridColumn1.FieldName = IDField;
            this.GridColumn1.Name = "GridColumn1";
            // 
            // colIsSelected
            // 
            this.colIsSelected.Caption = " ";
            this.colIsSelected.ColumnEdit = this.repoIsSelectedCE;
            this.colIsSelected.FieldName = "IsSelected";
            this.colIsSelected.Name = "colIsSelected";
            this.colIsSelected.Visible = true;
            this.colIsSelected.VisibleIndex = 0;
            this.colIsSelected.Width = 37;
            // 
            // repoIsSelectedCE
            // 
            this.repoIsSelectedCE.AutoHeight = false;
            this.repoIsSelectedCE.Caption = "Check";
            this.repoIsSelectedCE.Name = "repoIsSelectedCE";
            // 
            // colSegment
            // 
            this.colSegment.Caption = "Segment Name";
            this.colSegment.FieldName = "Segment!";
            this.colSegment.Name = "colSegment";
            this.colSegment.Visible = true;
            this.colSegment.VisibleIndex = 1;
            this.colSegment.Width = 138;
            // 
            // colClient
            // 
            this.colClient.Caption = "Client Name";
            this.colClient.FieldName = "Client!Key";
            this.colClient.Name = "colClient";
            this.colClient.Visible = true;
            this.colClient.VisibleIndex = 2;
            this.colClient.Width = 383;
            // 
            // RepositoryItemLookUpEdit1
            // 
            this.RepositoryItemLookUpEdit1.AutoHeight = false;
            this.RepositoryItemLookUpEdit1.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1";
            // 
            // RepositoryItemLookUpEdit2
            // 
            this.RepositoryItemLookUpEdit2.AutoHeight = false;
            this.RepositoryItemLookUpEdit2.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2";
            // 
            // ceIncludeClientsWithExistingSegments
            // 
            this.ceIncludeClientsWithExistingSegments.Location = new System.Drawing.Point(36, 100);
            this.ceIncludeClientsWithExistingSegments.Name = "ceIncludeClientsWithExistingSegments";
            this.ceIncludeClientsWithExistingSegments.Properties.Caption = "Include Clients with existing segments";
            this.ceIncludeClientsWithExistingSegments.Size = new System.Drawing.Size(205, 19);
            this.ceIncludeClientsWithExistingSegments.StyleController = this.LayoutControl1;
            this.ceIncludeClientsWithExistingSegments.TabIndex = 10;
            // 
            // sbSelectNone
            // 
            this.sbSelectNone.Image = global::vellaLix.UI.My.Resources.Resources.Delete16;
            this.sbSelectNone.Location = new System.Drawing.Point(373, 46);
            this.sbSelectNone.Name = "sbSelectNone";
            this.sbSelectNone.Size = new System.Drawing.Size(104, 22);
            this.sbSelectNone.StyleController = this.LayoutControl1;
            this.sbSelectNone.TabIndex = 9;
            this.sbSelectNone.Text = "Clear Selection";
            // 
            // sbSelectAll
            // 
            this.sbSelectAll.Image = (System.Drawing.Image)resources.GetObject("sbSelectAll.Image");
            this.sbSelectAll.Location = new System.Drawing.Point(262, 46);
            this.sbSelectAll.Name = "sbSelectAll";
            this.sbSelectAll.Size = new System.Drawing.Size(107, 22);
            this.sbSelectAll.StyleController = this.LayoutControl1;
            this.sbSelectAll.TabIndex = 8;
            this.sbSelectAll.Text = "Select All";
            // 
            // sbRefreshClientList
            // 
            this.sbRefreshClientList.Image = global::vellaLix.UI.My.Resources.Resources.reload_16;
            this.sbRefreshClientList.Location = new System.Drawing.Point(398, 46);
            this.sbRefreshClientList.Name = "sbRefreshClientList";
            this.sbRefreshClientList.Size = new System.Drawing.Size(68, 30);
            this.sbRefreshClientList.StyleController = this.LayoutControl1;
            this.sbRefreshClientList.TabIndex = 7;
            this.sbRefreshClientList.Text = "Refresh";
            // 
            // sbPreviewResult
            // 
            this.sbPreviewResult.Location = new System.Drawing.Point(36, 254);
            this.sbPreviewResult.Name = "sbPreviewResult";
            this.sbPreviewResult.Size = new System.Drawing.Size(205, 22);
            this.sbPreviewResult.StyleController = this.LayoutControl1;
            this.sbPreviewResult.TabIndex = 6;
            this.sbPreviewResult.Text = "Preview Results";
            // 
            // ccbSegmentForUnlisted
            // 
            this.ccbSegmentForUnlisted.Location = new System.Drawing.Point(36, 76);
            this.ccbSegmentForUnlisted.Name = "ccbSegmentForUnlisted";
            this.ccbSegmentForUnlisted.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ccbSegmentForUnlisted.Size = new System.Drawing.Size(205, 20);
            this.ccbSegmentForUnlisted.StyleController = this.LayoutControl1;
            this.ccbSegmentForUnlisted.TabIndex = 4;
            // 
            // ceGroupBySegment
            // 
            this.ceGroupBySegment.Location = new System.Drawing.Point(470, 46);
            this.ceGroupBySegment.Name = "ceGroupBySegment";
            this.ceGroupBySegment.Properties.Caption = "Group by Segment";
            this.ceGroupBySegment.Size = new System.Drawing.Size(112, 19);
            this.ceGroupBySegment.StyleController = this.LayoutControl1;
            this.ceGroupBySegment.TabIndex = 4;
            // 
            // ccbSegments
            // 
            this.ccbSegments.Location = new System.Drawing.Point(73, 46);
            this.ccbSegments.Name = "ccbSegments";
            this.ccbSegments.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ccbSegments.Size = new System.Drawing.Size(321, 20);
            this.ccbSegments.StyleController = this.LayoutControl1;
            this.ccbSegments.TabIndex = 3;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.CustomizationFormText = "Root";
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.TabbedControlGroup1});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.Size = new System.Drawing.Size(778, 549);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // TabbedControlGroup1
            // 
            this.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1";
            this.TabbedControlGroup1.Location = new System.Drawing.Point(0, 0);
            this.TabbedControlGroup1.Name = "TabbedControlGroup1";
            this.TabbedControlGroup1.SelectedTabPage = this.LayoutControlGroup2;
            this.TabbedControlGroup1.SelectedTabPageIndex = 0;
            this.TabbedControlGroup1.Size = new System.Drawing.Size(758, 529);
            this.TabbedControlGroup1.TabPages.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlGroup2,
            this.LayoutControlGroup3});
            // 
            // LayoutControlGroup2
            // 
            this.LayoutControlGroup2.CustomizationFormText = " Client Lists";
            this.LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem2,
            this.LayoutControlItem1,
            this.EmptySpaceItem1,
            this.LayoutControlItem8,
            this.LayoutControlItem3,
            this.LayoutControlItem12,
            this.LayoutControlItem13,
            this.LayoutControlItem14,
            this.EmptySpaceItem4});
            this.LayoutControlGroup2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup2.Name = "LayoutControlGroup2";
            this.LayoutControlGroup2.Size = new System.Drawing.Size(734, 483);
            this.LayoutControlGroup2.Text = " Client Lists";
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.ccbSegments;
            this.LayoutControlItem2.CustomizationFormText = "Segment:";
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(374, 34);
            this.LayoutControlItem2.Text = "Segment:";
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(46, 13);
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.MaintenanceGridControl;
            this.LayoutControlItem1.CustomizationFormText = "Grid";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 34);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(734, 423);
            this.LayoutControlItem1.Text = "Grid";
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem1.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            this.EmptySpaceItem1.Location = new System.Drawing.Point(562, 0);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(47, 34);
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem8
            // 
            this.LayoutControlItem8.Control = this.sbRefreshClientList;
            this.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8";
            this.LayoutControlItem8.Location = new System.Drawing.Point(374, 0);
            this.LayoutControlItem8.MaxSize = new System.Drawing.Size(72, 0);
            this.LayoutControlItem8.MinSize = new System.Drawing.Size(72, 26);
            this.LayoutControlItem8.Name = "LayoutControlItem8";
            this.LayoutControlItem8.Size = new System.Drawing.Size(72, 34);
            this.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem8.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem8.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.ceGroupBySegment;
            this.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            this.LayoutControlItem3.Location = new System.Drawing.Point(446, 0);
            this.LayoutControlItem3.MinSize = new System.Drawing.Size(116, 23);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(116, 34);
            this.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem12
            // 
            this.LayoutControlItem12.Control = this.sbSMSBroadcast;
            this.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12";
            this.LayoutControlItem12.Location = new System.Drawing.Point(609, 0);
            this.LayoutControlItem12.Name = "LayoutControlItem12";
            this.LayoutControlItem12.Size = new System.Drawing.Size(125, 34);
            this.LayoutControlItem12.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem12.TextVisible = false;
            // 
            // LayoutControlItem13
            // 
            this.LayoutControlItem13.Control = this.sbSegmentSelectAll;
            this.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13";
            this.LayoutControlItem13.Location = new System.Drawing.Point(0, 457);
            this.LayoutControlItem13.Name = "LayoutControlItem13";
            this.LayoutControlItem13.Size = new System.Drawing.Size(111, 26);
            this.LayoutControlItem13.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem13.TextVisible = false;
            // 
            // LayoutControlItem14
            // 
            this.LayoutControlItem14.Control = this.sbSegmentClearSelection;
            this.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14";
            this.LayoutControlItem14.Location = new System.Drawing.Point(111, 457);
            this.LayoutControlItem14.Name = "LayoutControlItem14";
            this.LayoutControlItem14.Size = new System.Drawing.Size(116, 26);
            this.LayoutControlItem14.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem14.TextVisible = false;
            // 
            // EmptySpaceItem4
            // 
            this.EmptySpaceItem4.AllowHotTrack = false;
            this.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4";
            this.EmptySpaceItem4.Location = new System.Drawing.Point(227, 457);
            this.EmptySpaceItem4.Name = "EmptySpaceItem4";
            this.EmptySpaceItem4.Size = new System.Drawing.Size(507, 26);
            this.EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlGroup3
            // 
            this.LayoutControlGroup3.CustomizationFormText = "Segment Allocation";
            this.LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem9,
            this.LayoutControlItem10,
            this.LayoutControlItem4,
            this.LayoutControlGroup4,
            this.SplitterItem1,
            this.EmptySpaceItem2,
            this.LayoutControlItem6});
            this.LayoutControlGroup3.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup3.Name = "LayoutControlGroup3";
            this.LayoutControlGroup3.Size = new System.Drawing.Size(734, 483);
            this.LayoutControlGroup3.Text = "Segment Allocation";
            // 
            // LayoutControlItem9
            // 
            this.LayoutControlItem9.Control = this.sbSelectAll;
            this.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9";
            this.LayoutControlItem9.Location = new System.Drawing.Point(238, 0);
            this.LayoutControlItem9.MinSize = new System.Drawing.Size(58, 26);
            this.LayoutControlItem9.Name = "LayoutControlItem9";
            this.LayoutControlItem9.Size = new System.Drawing.Size(111, 26);
            this.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem9.TextVisible = false;
            // 
            // LayoutControlItem10
            // 
            this.LayoutControlItem10.Control = this.sbSelectNone;
            this.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10";
            this.LayoutControlItem10.Location = new System.Drawing.Point(349, 0);
            this.LayoutControlItem10.MinSize = new System.Drawing.Size(86, 26);
            this.LayoutControlItem10.Name = "LayoutControlItem10";
            this.LayoutControlItem10.Size = new System.Drawing.Size(108, 26);
            this.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem10.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem10.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.gcClientListAllocation;
            this.LayoutControlItem4.CustomizationFormText = "Allocation Clients";
            this.LayoutControlItem4.Location = new System.Drawing.Point(238, 26);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(496, 457);
            this.LayoutControlItem4.Text = "Allocation Clients";
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlGroup4
            // 
            this.LayoutControlGroup4.CustomizationFormText = "MailChimp Segment Allocation";
            this.LayoutControlGroup4.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem5,
            this.EmptySpaceItem3,
            this.LayoutControlItem7,
            this.EmptySpaceItem5,
            this.LayoutControlItem11});
            this.LayoutControlGroup4.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup4.Name = "LayoutControlGroup4";
            this.LayoutControlGroup4.Size = new System.Drawing.Size(233, 483);
            this.LayoutControlGroup4.Text = "MailChimp Segment Allocation";
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.ccbSegmentForUnlisted;
            this.LayoutControlItem5.CustomizationFormText = "Segment";
            this.LayoutControlItem5.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(209, 24);
            this.LayoutControlItem5.Text = "Segment";
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            // 
            // EmptySpaceItem3
            // 
            this.EmptySpaceItem3.AllowHotTrack = false;
            this.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
            this.EmptySpaceItem3.Location = new System.Drawing.Point(0, 204);
            this.EmptySpaceItem3.MinSize = new System.Drawing.Size(104, 24);
            this.EmptySpaceItem3.Name = "EmptySpaceItem3";
            this.EmptySpaceItem3.Size = new System.Drawing.Size(209, 237);
            this.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem7
            // 
            this.LayoutControlItem7.Control = this.sbPreviewResult;
            this.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            this.LayoutControlItem7.Location = new System.Drawing.Point(0, 178);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(209, 26);
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem7.TextVisible = false;
            // 
            // EmptySpaceItem5
            // 
            this.EmptySpaceItem5.AllowHotTrack = false;
            this.EmptySpaceItem5.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.EmptySpaceItem5.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black;
            this.EmptySpaceItem5.AppearanceItemCaption.Options.UseBackColor = true;
            this.EmptySpaceItem5.AppearanceItemCaption.Options.UseForeColor = true;
            this.EmptySpaceItem5.AppearanceItemCaption.Options.UseTextOptions = true;
            this.EmptySpaceItem5.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            this.EmptySpaceItem5.CustomizationFormText = "By default, only Clients who do not have existing segments will be affected. If you" +
    " want to include Clients with segments, please check [Include Clients with existi" +
    "ng segments] option.";
            this.EmptySpaceItem5.Image = global::vellaLix.UI.My.Resources.Resources.information;
            this.EmptySpaceItem5.Location = new System.Drawing.Point(0, 47);
            this.EmptySpaceItem5.MaxSize = new System.Drawing.Size(0, 131);
            this.EmptySpaceItem5.MinSize = new System.Drawing.Size(104, 131);
            this.EmptySpaceItem5.Name = "EmptySpaceItem5";
            this.EmptySpaceItem5.Size = new System.Drawing.Size(209, 131);
            this.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem5.Text = "By default, only Clients who do not have existing segments will be affected. If you" +
    " want to include Clients with segments, please check [Include Clients with existi" +
    "ng segments] option.";
            this.EmptySpaceItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.EmptySpaceItem5.TextSize = new System.Drawing.Size(0, 0);
            this.EmptySpaceItem5.TextVisible = true;
            // 
            // LayoutControlItem11
            // 
            this.LayoutControlItem11.Control = this.ceIncludeClientsWithExistingSegments;
            this.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11";
            this.LayoutControlItem11.Location = new System.Drawing.Point(0, 24);
            this.LayoutControlItem11.MaxSize = new System.Drawing.Size(209, 23);
            this.LayoutControlItem11.MinSize = new System.Drawing.Size(209, 23);
            this.LayoutControlItem11.Name = "LayoutControlItem11";
            this.LayoutControlItem11.Size = new System.Drawing.Size(209, 23);
            this.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem11.TextVisible = false;
            // 
            // SplitterItem1
            // 
            this.SplitterItem1.AllowHotTrack = true;
            this.SplitterItem1.CustomizationFormText = "SplitterItem1";
            this.SplitterItem1.Location = new System.Drawing.Point(233, 0);
            this.SplitterItem1.Name = "SplitterItem1";
            this.SplitterItem1.Size = new System.Drawing.Size(5, 483);
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            this.EmptySpaceItem2.Location = new System.Drawing.Point(576, 0);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(158, 26);
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.ceGroupAllocationList;
            this.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            this.LayoutControlItem6.Location = new System.Drawing.Point(457, 0);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(119, 26);
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem6.TextVisible = false;
            // 
            // ClientSegmentView
            // 
            this.Controls.Add(this.LayoutControl1);
            this.Name = "ClientSegmentView";
            this.Size = new System.Drawing.Size(778, 549);
            ((System.ComponentModel.ISupportInitialize)this.MaintenanceGridControl).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvSegmentClients).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemCheckEdit1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoSegmentLUE).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoSegmentClientLUE).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoDeleteSegmentClientBE).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.ceGroupAllocationList.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gcClientListAllocation).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.gvClientListAllocation).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.repoIsSelectedCE).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemLookUpEdit1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemLookUpEdit2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ceIncludeClientsWithExistingSegments.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ccbSegmentForUnlisted.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ceGroupBySegment.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ccbSegments.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.TabbedControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.SplitterItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
            this.ResumeLayout(false);

        }

        private DevExpress.XtraGrid.GridControl withEventsField_MaintenanceGridControl;
        internal virtual DevExpress.XtraGrid.GridControl MaintenanceGridControl
        {
            get
            {
                return withEventsField_MaintenanceGridControl;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.NavigatorButtonClickEventHandler obj = this.MaintenanceGridControl_EmbeddedNavigator_ButtonClick;
                if (withEventsField_MaintenanceGridControl != null)
                {
                    withEventsField_MaintenanceGridControl.EmbeddedNavigator.ButtonClick -= obj;
                }

                withEventsField_MaintenanceGridControl = value;
                if (withEventsField_MaintenanceGridControl != null)
                {
                    withEventsField_MaintenanceGridControl.EmbeddedNavigator.ButtonClick += obj;
                }
            }
        }

        private DevExpress.XtraGrid.Views.Grid.GridView withEventsField_gvSegmentClients;
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvSegmentClients
        {
            get
            {
                return withEventsField_gvSegmentClients;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.Windows.Forms.KeyEventHandler obj = this.GridView1_KeyDown;
                if (withEventsField_gvSegmentClients != null)
                {
                    withEventsField_gvSegmentClients.KeyDown -= obj;
                }

                withEventsField_gvSegmentClients = value;
                if (withEventsField_gvSegmentClients != null)
                {
                    withEventsField_gvSegmentClients.KeyDown += obj;
                }
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn withEventsField_colClientSegmentGUID;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientSegmentGUID
        {
            get
            {
                return withEventsField_colClientSegmentGUID;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_colClientSegmentGUID = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn withEventsField_colClientSegment;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientSegment
        {
            get
            {
                return withEventsField_colClientSegment;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_colClientSegment = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn withEventsField_colSegmentClient;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSegmentClient
        {
            get
            {
                return withEventsField_colSegmentClient;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_colSegmentClient = value;
            }
        }

        private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit withEventsField_repoSegmentLUE;
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoSegmentLUE
        {
            get
            {
                return withEventsField_repoSegmentLUE;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_repoSegmentLUE = value;
            }
        }

        private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit withEventsField_repoSegmentClientLUE;
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit repoSegmentClientLUE
        {
            get
            {
                return withEventsField_repoSegmentClientLUE;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_repoSegmentClientLUE = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControl withEventsField_LayoutControl1;
        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
                return withEventsField_LayoutControl1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControl1 = value;
            }
        }

        private DevExpress.XtraEditors.CheckedComboBoxEdit withEventsField_ccbSegments;
        internal virtual DevExpress.XtraEditors.CheckedComboBoxEdit ccbSegments
        {
            get
            {
                return withEventsField_ccbSegments;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = this.ccbSegments_EditValueChanged;
                if (withEventsField_ccbSegments != null)
                {
                    withEventsField_ccbSegments.EditValueChanged -= obj;
                }

                withEventsField_ccbSegments = value;
                if (withEventsField_ccbSegments != null)
                {
                    withEventsField_ccbSegments.EditValueChanged += obj;
                }
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup withEventsField_LayoutControlGroup1;
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return withEventsField_LayoutControlGroup1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlGroup1 = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit withEventsField_ceGroupBySegment;
        internal virtual DevExpress.XtraEditors.CheckEdit ceGroupBySegment
        {
            get
            {
                return withEventsField_ceGroupBySegment;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = this.ceGroupBySegment_CheckedChanged;
                if (withEventsField_ceGroupBySegment != null)
                {
                    withEventsField_ceGroupBySegment.CheckedChanged -= obj;
                }

                withEventsField_ceGroupBySegment = value;
                if (withEventsField_ceGroupBySegment != null)
                {
                    withEventsField_ceGroupBySegment.CheckedChanged += obj;
                }
            }
        }

        private DevExpress.XtraLayout.TabbedControlGroup withEventsField_TabbedControlGroup1;
        internal virtual DevExpress.XtraLayout.TabbedControlGroup TabbedControlGroup1
        {
            get
            {
                return withEventsField_TabbedControlGroup1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_TabbedControlGroup1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup withEventsField_LayoutControlGroup2;
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2
        {
            get
            {
                return withEventsField_LayoutControlGroup2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlGroup2 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem2;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return withEventsField_LayoutControlItem2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem2 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem1;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return withEventsField_LayoutControlItem1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem1 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem withEventsField_EmptySpaceItem1;
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return withEventsField_EmptySpaceItem1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_EmptySpaceItem1 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem3;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
                return withEventsField_LayoutControlItem3;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem3 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup withEventsField_LayoutControlGroup3;
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup3
        {
            get
            {
                return withEventsField_LayoutControlGroup3;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlGroup3 = value;
            }
        }

        private DevExpress.XtraEditors.CheckedComboBoxEdit withEventsField_ccbSegmentForUnlisted;
        internal virtual DevExpress.XtraEditors.CheckedComboBoxEdit ccbSegmentForUnlisted
        {
            get
            {
                return withEventsField_ccbSegmentForUnlisted;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_ccbSegmentForUnlisted = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlGroup withEventsField_LayoutControlGroup4;
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup4
        {
            get
            {
                return withEventsField_LayoutControlGroup4;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlGroup4 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem5;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            get
            {
                return withEventsField_LayoutControlItem5;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem5 = value;
            }
        }

        private DevExpress.XtraEditors.SimpleButton withEventsField_sbPreviewResult;
        internal virtual DevExpress.XtraEditors.SimpleButton sbPreviewResult
        {
            get
            {
                return withEventsField_sbPreviewResult;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = this.sbPopulateList_Click;
                if (withEventsField_sbPreviewResult != null)
                {
                    withEventsField_sbPreviewResult.Click -= obj;
                }

                withEventsField_sbPreviewResult = value;
                if (withEventsField_sbPreviewResult != null)
                {
                    withEventsField_sbPreviewResult.Click += obj;
                }
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem7;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7
        {
            get
            {
                return withEventsField_LayoutControlItem7;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem7 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem withEventsField_EmptySpaceItem2;
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            get
            {
                return withEventsField_EmptySpaceItem2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_EmptySpaceItem2 = value;
            }
        }

        private DevExpress.XtraEditors.SimpleButton withEventsField_sbRefreshClientList;
        internal virtual DevExpress.XtraEditors.SimpleButton sbRefreshClientList
        {
            get
            {
                return withEventsField_sbRefreshClientList;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = this.sbRefreshClientList_Click;
                if (withEventsField_sbRefreshClientList != null)
                {
                    withEventsField_sbRefreshClientList.Click -= obj;
                }

                withEventsField_sbRefreshClientList = value;
                if (withEventsField_sbRefreshClientList != null)
                {
                    withEventsField_sbRefreshClientList.Click += obj;
                }
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem8;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8
        {
            get
            {
                return withEventsField_LayoutControlItem8;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem8 = value;
            }
        }

        private DevExpress.XtraLayout.SplitterItem withEventsField_SplitterItem1;
        internal virtual DevExpress.XtraLayout.SplitterItem SplitterItem1
        {
            get
            {
                return withEventsField_SplitterItem1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_SplitterItem1 = value;
            }
        }

        private DevExpress.XtraEditors.SimpleButton withEventsField_sbSelectNone;
        internal virtual DevExpress.XtraEditors.SimpleButton sbSelectNone
        {
            get
            {
                return withEventsField_sbSelectNone;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = this.sbSelectNone_Click;
                if (withEventsField_sbSelectNone != null)
                {
                    withEventsField_sbSelectNone.Click -= obj;
                }

                withEventsField_sbSelectNone = value;
                if (withEventsField_sbSelectNone != null)
                {
                    withEventsField_sbSelectNone.Click += obj;
                }
            }
        }

        private DevExpress.XtraEditors.SimpleButton withEventsField_sbSelectAll;
        internal virtual DevExpress.XtraEditors.SimpleButton sbSelectAll
        {
            get
            {
                return withEventsField_sbSelectAll;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = this.sbSelectAll_Click;
                if (withEventsField_sbSelectAll != null)
                {
                    withEventsField_sbSelectAll.Click -= obj;
                }

                withEventsField_sbSelectAll = value;
                if (withEventsField_sbSelectAll != null)
                {
                    withEventsField_sbSelectAll.Click += obj;
                }
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem withEventsField_EmptySpaceItem3;
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3
        {
            get
            {
                return withEventsField_EmptySpaceItem3;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_EmptySpaceItem3 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem9;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9
        {
            get
            {
                return withEventsField_LayoutControlItem9;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem9 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem10;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10
        {
            get
            {
                return withEventsField_LayoutControlItem10;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem10 = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit withEventsField_ceIncludeClientsWithExistingSegments;
        internal virtual DevExpress.XtraEditors.CheckEdit ceIncludeClientsWithExistingSegments
        {
            get
            {
                return withEventsField_ceIncludeClientsWithExistingSegments;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_ceIncludeClientsWithExistingSegments = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem11;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11
        {
            get
            {
                return withEventsField_LayoutControlItem11;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem11 = value;
            }
        }

        private DevExpress.XtraGrid.GridControl withEventsField_gcClientListAllocation;
        internal virtual DevExpress.XtraGrid.GridControl gcClientListAllocation
        {
            get
            {
                return withEventsField_gcClientListAllocation;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.NavigatorButtonClickEventHandler obj = this.MaintenanceGridControl_EmbeddedNavigator_ButtonClick;
                if (withEventsField_gcClientListAllocation != null)
                {
                    withEventsField_gcClientListAllocation.EmbeddedNavigator.ButtonClick -= obj;
                }

                withEventsField_gcClientListAllocation = value;
                if (withEventsField_gcClientListAllocation != null)
                {
                    withEventsField_gcClientListAllocation.EmbeddedNavigator.ButtonClick += obj;
                }
            }
        }

        private DevExpress.XtraGrid.Views.Grid.GridView withEventsField_gvClientListAllocation;
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvClientListAllocation
        {
            get
            {
                return withEventsField_gvClientListAllocation;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_gvClientListAllocation = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn withEventsField_GridColumn1;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn1
        {
            get
            {
                return withEventsField_GridColumn1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_GridColumn1 = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn withEventsField_colSegment;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colSegment
        {
            get
            {
                return withEventsField_colSegment;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_colSegment = value;
            }
        }

        private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit withEventsField_RepositoryItemLookUpEdit1;
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit RepositoryItemLookUpEdit1
        {
            get
            {
                return withEventsField_RepositoryItemLookUpEdit1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_RepositoryItemLookUpEdit1 = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn withEventsField_colClient;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClient
        {
            get
            {
                return withEventsField_colClient;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_colClient = value;
            }
        }

        private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit withEventsField_RepositoryItemLookUpEdit2;
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit RepositoryItemLookUpEdit2
        {
            get
            {
                return withEventsField_RepositoryItemLookUpEdit2;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_RepositoryItemLookUpEdit2 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem4;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            get
            {
                return withEventsField_LayoutControlItem4;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem4 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem withEventsField_EmptySpaceItem5;
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem5
        {
            get
            {
                return withEventsField_EmptySpaceItem5;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_EmptySpaceItem5 = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn withEventsField_colIsSelected;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colIsSelected
        {
            get
            {
                return withEventsField_colIsSelected;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_colIsSelected = value;
            }
        }

        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit withEventsField_repoIsSelectedCE;
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit repoIsSelectedCE
        {
            get
            {
                return withEventsField_repoIsSelectedCE;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_repoIsSelectedCE = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn withEventsField_gcolIsSelectedLeft;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn gcolIsSelectedLeft
        {
            get
            {
                return withEventsField_gcolIsSelectedLeft;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_gcolIsSelectedLeft = value;
            }
        }

        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit withEventsField_RepositoryItemCheckEdit1;
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit RepositoryItemCheckEdit1
        {
            get
            {
                return withEventsField_RepositoryItemCheckEdit1;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_RepositoryItemCheckEdit1 = value;
            }
        }

        private DevExpress.XtraEditors.CheckEdit withEventsField_ceGroupAllocationList;
        internal virtual DevExpress.XtraEditors.CheckEdit ceGroupAllocationList
        {
            get
            {
                return withEventsField_ceGroupAllocationList;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = this.ceGroupAllocationList_CheckedChanged;
                if (withEventsField_ceGroupAllocationList != null)
                {
                    withEventsField_ceGroupAllocationList.CheckedChanged -= obj;
                }

                withEventsField_ceGroupAllocationList = value;
                if (withEventsField_ceGroupAllocationList != null)
                {
                    withEventsField_ceGroupAllocationList.CheckedChanged += obj;
                }
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem6;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            get
            {
                return withEventsField_LayoutControlItem6;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem6 = value;
            }
        }

        private DevExpress.XtraEditors.SimpleButton withEventsField_sbSMSBroadcast;
        internal virtual DevExpress.XtraEditors.SimpleButton sbSMSBroadcast
        {
            get
            {
                return withEventsField_sbSMSBroadcast;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = this.sbSMSBroadcast_Click;
                if (withEventsField_sbSMSBroadcast != null)
                {
                    withEventsField_sbSMSBroadcast.Click -= obj;
                }

                withEventsField_sbSMSBroadcast = value;
                if (withEventsField_sbSMSBroadcast != null)
                {
                    withEventsField_sbSMSBroadcast.Click += obj;
                }
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem12;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem12
        {
            get
            {
                return withEventsField_LayoutControlItem12;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem12 = value;
            }
        }

        private DevExpress.XtraGrid.Columns.GridColumn withEventsField_gcolDeleteSegmentClient;
        internal virtual DevExpress.XtraGrid.Columns.GridColumn gcolDeleteSegmentClient
        {
            get
            {
                return withEventsField_gcolDeleteSegmentClient;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_gcolDeleteSegmentClient = value;
            }
        }

        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit withEventsField_repoDeleteSegmentClientBE;
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit repoDeleteSegmentClientBE
        {
            get
            {
                return withEventsField_repoDeleteSegmentClientBE;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler obj = this.repoDeleteSegmentClientBE_ButtonClick;
                if (withEventsField_repoDeleteSegmentClientBE != null)
                {
                    withEventsField_repoDeleteSegmentClientBE.ButtonClick -= obj;
                }

                withEventsField_repoDeleteSegmentClientBE = value;
                if (withEventsField_repoDeleteSegmentClientBE != null)
                {
                    withEventsField_repoDeleteSegmentClientBE.ButtonClick += obj;
                }
            }
        }

        private DevExpress.XtraEditors.SimpleButton withEventsField_sbSegmentClearSelection;
        internal virtual DevExpress.XtraEditors.SimpleButton sbSegmentClearSelection
        {
            get
            {
                return withEventsField_sbSegmentClearSelection;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = this.sbSegmentClearSelection_Click;
                if (withEventsField_sbSegmentClearSelection != null)
                {
                    withEventsField_sbSegmentClearSelection.Click -= obj;
                }

                withEventsField_sbSegmentClearSelection = value;
                if (withEventsField_sbSegmentClearSelection != null)
                {
                    withEventsField_sbSegmentClearSelection.Click += obj;
                }
            }
        }

        private DevExpress.XtraEditors.SimpleButton withEventsField_sbSegmentSelectAll;
        internal virtual DevExpress.XtraEditors.SimpleButton sbSegmentSelectAll
        {
            get
            {
                return withEventsField_sbSegmentSelectAll;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler obj = this.sbSegmentSelectAll_Click;
                if (withEventsField_sbSegmentSelectAll != null)
                {
                    withEventsField_sbSegmentSelectAll.Click -= obj;
                }

                withEventsField_sbSegmentSelectAll = value;
                if (withEventsField_sbSegmentSelectAll != null)
                {
                    withEventsField_sbSegmentSelectAll.Click += obj;
                }
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem13;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem13
        {
            get
            {
                return withEventsField_LayoutControlItem13;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem13 = value;
            }
        }

        private DevExpress.XtraLayout.LayoutControlItem withEventsField_LayoutControlItem14;
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem14
        {
            get
            {
                return withEventsField_LayoutControlItem14;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_LayoutControlItem14 = value;
            }
        }

        private DevExpress.XtraLayout.EmptySpaceItem withEventsField_EmptySpaceItem4;
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4
        {
            get
            {
                return withEventsField_EmptySpaceItem4;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_EmptySpaceItem4 = value;
            }
        }
    }
}

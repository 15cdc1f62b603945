Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientSMSBroadcast
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientSegmentView))
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.gvSegmentClients = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientSegmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolIsSelectedLeft = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colClientSegment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoSegmentLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSegmentClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoSegmentClientLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gcolDeleteSegmentClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoDeleteSegmentClientBE = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.sbSegmentClearSelection = New DevExpress.XtraEditors.SimpleButton()
        Me.sbSegmentSelectAll = New DevExpress.XtraEditors.SimpleButton()
        Me.sbSMSBroadcast = New DevExpress.XtraEditors.SimpleButton()
        Me.ceGroupAllocationList = New DevExpress.XtraEditors.CheckEdit()
        Me.gcClientListAllocation = New DevExpress.XtraGrid.GridControl()
        Me.gvClientListAllocation = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsSelected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoIsSelectedCE = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colSegment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ceIncludeClientsWithExistingSegments = New DevExpress.XtraEditors.CheckEdit()
        Me.sbSelectNone = New DevExpress.XtraEditors.SimpleButton()
        Me.sbSelectAll = New DevExpress.XtraEditors.SimpleButton()
        Me.sbRefreshClientList = New DevExpress.XtraEditors.SimpleButton()
        Me.sbPreviewResult = New DevExpress.XtraEditors.SimpleButton()
        Me.ccbSegmentForUnlisted = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ceGroupBySegment = New DevExpress.XtraEditors.CheckEdit()
        Me.ccbSegments = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSegmentClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoSegmentLUE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoSegmentClientLUE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoDeleteSegmentClientBE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ceGroupAllocationList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcClientListAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvClientListAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoIsSelectedCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceIncludeClientsWithExistingSegments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccbSegmentForUnlisted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceGroupBySegment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccbSegments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(24, 80)
        Me.MaintenanceGridControl.MainView = Me.gvSegmentClients
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoSegmentLUE, Me.repoSegmentClientLUE, Me.RepositoryItemCheckEdit1, Me.repoDeleteSegmentClientBE})
        Me.MaintenanceGridControl.ShowOnlyPredefinedDetails = True
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(730, 419)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSegmentClients})
        '
        'gvSegmentClients
        '
        Me.gvSegmentClients.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientSegmentGUID, Me.gcolIsSelectedLeft, Me.colClientSegment, Me.colSegmentClient, Me.gcolDeleteSegmentClient})
        Me.gvSegmentClients.GridControl = Me.MaintenanceGridControl
        Me.gvSegmentClients.Name = "gvSegmentClients"
        Me.gvSegmentClients.OptionsView.EnableAppearanceEvenRow = True
        Me.gvSegmentClients.OptionsView.EnableAppearanceOddRow = True
        Me.gvSegmentClients.OptionsView.ShowGroupPanel = False
        Me.gvSegmentClients.OptionsView.ShowIndicator = False
        '
        'colClientSegmentGUID
        '
        Me.colClientSegmentGUID.AppearanceHeader.Options.UseTextOptions = True
        Me.colClientSegmentGUID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colClientSegmentGUID.Caption = "ClientSegmentGUID"
        Me.colClientSegmentGUID.FieldName = "ClientSegmentGUID"
        Me.colClientSegmentGUID.Name = "colClientSegmentGUID"
        '
        'gcolIsSelectedLeft
        '
        Me.gcolIsSelectedLeft.AppearanceHeader.Image = My.Resources.Resources.okAll_16
        Me.gcolIsSelectedLeft.AppearanceHeader.Options.UseImage = True
        Me.gcolIsSelectedLeft.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolIsSelectedLeft.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolIsSelectedLeft.Caption = " "
        Me.gcolIsSelectedLeft.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gcolIsSelectedLeft.FieldName = "IsSelected"
        Me.gcolIsSelectedLeft.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.gcolIsSelectedLeft.MaxWidth = 32
        Me.gcolIsSelectedLeft.MinWidth = 32
        Me.gcolIsSelectedLeft.Name = "gcolIsSelectedLeft"
        Me.gcolIsSelectedLeft.Visible = True
        Me.gcolIsSelectedLeft.VisibleIndex = 0
        Me.gcolIsSelectedLeft.Width = 32
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'colClientSegment
        '
        Me.colClientSegment.Caption = "Segment Name"
        Me.colClientSegment.ColumnEdit = Me.repoSegmentLUE
        Me.colClientSegment.FieldName = "Segment!"
        Me.colClientSegment.Name = "colClientSegment"
        Me.colClientSegment.Visible = True
        Me.colClientSegment.VisibleIndex = 1
        Me.colClientSegment.Width = 267
        '
        'repoSegmentLUE
        '
        Me.repoSegmentLUE.AutoHeight = False
        Me.repoSegmentLUE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoSegmentLUE.Name = "repoSegmentLUE"
        '
        'colSegmentClient
        '
        Me.colSegmentClient.Caption = "Client Name"
        Me.colSegmentClient.ColumnEdit = Me.repoSegmentClientLUE
        Me.colSegmentClient.FieldName = "Client!Key"
        Me.colSegmentClient.Name = "colSegmentClient"
        Me.colSegmentClient.OptionsColumn.AllowEdit = False
        Me.colSegmentClient.OptionsColumn.AllowFocus = False
        Me.colSegmentClient.Visible = True
        Me.colSegmentClient.VisibleIndex = 2
        Me.colSegmentClient.Width = 743
        '
        'repoSegmentClientLUE
        '
        Me.repoSegmentClientLUE.AutoHeight = False
        Me.repoSegmentClientLUE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoSegmentClientLUE.Name = "repoSegmentClientLUE"
        '
        'gcolDeleteSegmentClient
        '
        Me.gcolDeleteSegmentClient.Caption = " "
        Me.gcolDeleteSegmentClient.ColumnEdit = Me.repoDeleteSegmentClientBE
        Me.gcolDeleteSegmentClient.MaxWidth = 35
        Me.gcolDeleteSegmentClient.MinWidth = 35
        Me.gcolDeleteSegmentClient.Name = "gcolDeleteSegmentClient"
        Me.gcolDeleteSegmentClient.Visible = True
        Me.gcolDeleteSegmentClient.VisibleIndex = 3
        Me.gcolDeleteSegmentClient.Width = 35
        '
        'repoDeleteSegmentClientBE
        '
        Me.repoDeleteSegmentClientBE.AutoHeight = False
        Me.repoDeleteSegmentClientBE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.delete_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.repoDeleteSegmentClientBE.Name = "repoDeleteSegmentClientBE"
        Me.repoDeleteSegmentClientBE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.sbSegmentClearSelection)
        Me.LayoutControl1.Controls.Add(Me.sbSegmentSelectAll)
        Me.LayoutControl1.Controls.Add(Me.sbSMSBroadcast)
        Me.LayoutControl1.Controls.Add(Me.ceGroupAllocationList)
        Me.LayoutControl1.Controls.Add(Me.gcClientListAllocation)
        Me.LayoutControl1.Controls.Add(Me.ceIncludeClientsWithExistingSegments)
        Me.LayoutControl1.Controls.Add(Me.sbSelectNone)
        Me.LayoutControl1.Controls.Add(Me.sbSelectAll)
        Me.LayoutControl1.Controls.Add(Me.sbRefreshClientList)
        Me.LayoutControl1.Controls.Add(Me.sbPreviewResult)
        Me.LayoutControl1.Controls.Add(Me.ccbSegmentForUnlisted)
        Me.LayoutControl1.Controls.Add(Me.ceGroupBySegment)
        Me.LayoutControl1.Controls.Add(Me.ccbSegments)
        Me.LayoutControl1.Controls.Add(Me.MaintenanceGridControl)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(902, 364, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(778, 549)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'sbSegmentClearSelection
        '
        Me.sbSegmentClearSelection.Image = My.Resources.Resources.Delete16
        Me.sbSegmentClearSelection.Location = New System.Drawing.Point(135, 503)
        Me.sbSegmentClearSelection.Name = "sbSegmentClearSelection"
        Me.sbSegmentClearSelection.Size = New System.Drawing.Size(112, 22)
        Me.sbSegmentClearSelection.StyleController = Me.LayoutControl1
        Me.sbSegmentClearSelection.TabIndex = 8
        Me.sbSegmentClearSelection.Text = "Clear Selection"
        '
        'sbSegmentSelectAll
        '
        Me.sbSegmentSelectAll.Image = CType(resources.GetObject("sbSegmentSelectAll.Image"), System.Drawing.Image)
        Me.sbSegmentSelectAll.Location = New System.Drawing.Point(24, 503)
        Me.sbSegmentSelectAll.Name = "sbSegmentSelectAll"
        Me.sbSegmentSelectAll.Size = New System.Drawing.Size(107, 22)
        Me.sbSegmentSelectAll.StyleController = Me.LayoutControl1
        Me.sbSegmentSelectAll.TabIndex = 8
        Me.sbSegmentSelectAll.Text = "Select All"
        '
        'sbSMSBroadcast
        '
        Me.sbSMSBroadcast.Image = My.Resources.Resources.mail_next_24
        Me.sbSMSBroadcast.Location = New System.Drawing.Point(633, 46)
        Me.sbSMSBroadcast.Name = "sbSMSBroadcast"
        Me.sbSMSBroadcast.Size = New System.Drawing.Size(121, 30)
        Me.sbSMSBroadcast.StyleController = Me.LayoutControl1
        Me.sbSMSBroadcast.TabIndex = 11
        Me.sbSMSBroadcast.Text = "SMS Broadcast..."
        '
        'ceGroupAllocationList
        '
        Me.ceGroupAllocationList.Location = New System.Drawing.Point(481, 46)
        Me.ceGroupAllocationList.Name = "ceGroupAllocationList"
        Me.ceGroupAllocationList.Properties.Caption = "Group by Segment"
        Me.ceGroupAllocationList.Size = New System.Drawing.Size(115, 19)
        Me.ceGroupAllocationList.StyleController = Me.LayoutControl1
        Me.ceGroupAllocationList.TabIndex = 5
        '
        'gcClientListAllocation
        '
        Me.gcClientListAllocation.Location = New System.Drawing.Point(262, 72)
        Me.gcClientListAllocation.MainView = Me.gvClientListAllocation
        Me.gcClientListAllocation.Name = "gcClientListAllocation"
        Me.gcClientListAllocation.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemLookUpEdit2, Me.repoIsSelectedCE})
        Me.gcClientListAllocation.ShowOnlyPredefinedDetails = True
        Me.gcClientListAllocation.Size = New System.Drawing.Size(492, 453)
        Me.gcClientListAllocation.TabIndex = 3
        Me.gcClientListAllocation.UseEmbeddedNavigator = True
        Me.gcClientListAllocation.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClientListAllocation})
        '
        'gvClientListAllocation
        '
        Me.gvClientListAllocation.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colIsSelected, Me.colSegment, Me.colClient})
        Me.gvClientListAllocation.GridControl = Me.gcClientListAllocation
        Me.gvClientListAllocation.Name = "gvClientListAllocation"
        Me.gvClientListAllocation.OptionsFind.AlwaysVisible = True
        Me.gvClientListAllocation.OptionsView.EnableAppearanceEvenRow = True
        Me.gvClientListAllocation.OptionsView.EnableAppearanceOddRow = True
        Me.gvClientListAllocation.OptionsView.ShowGroupPanel = False
        Me.gvClientListAllocation.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "ClientSegmentGUID"
        Me.GridColumn1.FieldName = "ClientSegmentGUID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'colIsSelected
        '
        Me.colIsSelected.Caption = " "
        Me.colIsSelected.ColumnEdit = Me.repoIsSelectedCE
        Me.colIsSelected.FieldName = "IsSelected"
        Me.colIsSelected.Name = "colIsSelected"
        Me.colIsSelected.Visible = True
        Me.colIsSelected.VisibleIndex = 0
        Me.colIsSelected.Width = 37
        '
        'repoIsSelectedCE
        '
        Me.repoIsSelectedCE.AutoHeight = False
        Me.repoIsSelectedCE.Caption = "Check"
        Me.repoIsSelectedCE.Name = "repoIsSelectedCE"
        '
        'colSegment
        '
        Me.colSegment.Caption = "Segment Name"
        Me.colSegment.FieldName = "Segment!"
        Me.colSegment.Name = "colSegment"
        Me.colSegment.Visible = True
        Me.colSegment.VisibleIndex = 1
        Me.colSegment.Width = 138
        '
        'colClient
        '
        Me.colClient.Caption = "Client Name"
        Me.colClient.FieldName = "Client!Key"
        Me.colClient.Name = "colClient"
        Me.colClient.Visible = True
        Me.colClient.VisibleIndex = 2
        Me.colClient.Width = 383
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        '
        'ceIncludeClientsWithExistingSegments
        '
        Me.ceIncludeClientsWithExistingSegments.Location = New System.Drawing.Point(36, 100)
        Me.ceIncludeClientsWithExistingSegments.Name = "ceIncludeClientsWithExistingSegments"
        Me.ceIncludeClientsWithExistingSegments.Properties.Caption = "Include Clients with existing segments"
        Me.ceIncludeClientsWithExistingSegments.Size = New System.Drawing.Size(205, 19)
        Me.ceIncludeClientsWithExistingSegments.StyleController = Me.LayoutControl1
        Me.ceIncludeClientsWithExistingSegments.TabIndex = 10
        '
        'sbSelectNone
        '
        Me.sbSelectNone.Image = My.Resources.Resources.Delete16
        Me.sbSelectNone.Location = New System.Drawing.Point(373, 46)
        Me.sbSelectNone.Name = "sbSelectNone"
        Me.sbSelectNone.Size = New System.Drawing.Size(104, 22)
        Me.sbSelectNone.StyleController = Me.LayoutControl1
        Me.sbSelectNone.TabIndex = 9
        Me.sbSelectNone.Text = "Clear Selection"
        '
        'sbSelectAll
        '
        Me.sbSelectAll.Image = CType(resources.GetObject("sbSelectAll.Image"), System.Drawing.Image)
        Me.sbSelectAll.Location = New System.Drawing.Point(262, 46)
        Me.sbSelectAll.Name = "sbSelectAll"
        Me.sbSelectAll.Size = New System.Drawing.Size(107, 22)
        Me.sbSelectAll.StyleController = Me.LayoutControl1
        Me.sbSelectAll.TabIndex = 8
        Me.sbSelectAll.Text = "Select All"
        '
        'sbRefreshClientList
        '
        Me.sbRefreshClientList.Image = My.Resources.Resources.reload_16
        Me.sbRefreshClientList.Location = New System.Drawing.Point(398, 46)
        Me.sbRefreshClientList.Name = "sbRefreshClientList"
        Me.sbRefreshClientList.Size = New System.Drawing.Size(68, 30)
        Me.sbRefreshClientList.StyleController = Me.LayoutControl1
        Me.sbRefreshClientList.TabIndex = 7
        Me.sbRefreshClientList.Text = "Refresh"
        '
        'sbPreviewResult
        '
        Me.sbPreviewResult.Location = New System.Drawing.Point(36, 254)
        Me.sbPreviewResult.Name = "sbPreviewResult"
        Me.sbPreviewResult.Size = New System.Drawing.Size(205, 22)
        Me.sbPreviewResult.StyleController = Me.LayoutControl1
        Me.sbPreviewResult.TabIndex = 6
        Me.sbPreviewResult.Text = "Preview Results"
        '
        'ccbSegmentForUnlisted
        '
        Me.ccbSegmentForUnlisted.Location = New System.Drawing.Point(36, 76)
        Me.ccbSegmentForUnlisted.Name = "ccbSegmentForUnlisted"
        Me.ccbSegmentForUnlisted.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ccbSegmentForUnlisted.Size = New System.Drawing.Size(205, 20)
        Me.ccbSegmentForUnlisted.StyleController = Me.LayoutControl1
        Me.ccbSegmentForUnlisted.TabIndex = 4
        '
        'ceGroupBySegment
        '
        Me.ceGroupBySegment.Location = New System.Drawing.Point(470, 46)
        Me.ceGroupBySegment.Name = "ceGroupBySegment"
        Me.ceGroupBySegment.Properties.Caption = "Group by Segment"
        Me.ceGroupBySegment.Size = New System.Drawing.Size(112, 19)
        Me.ceGroupBySegment.StyleController = Me.LayoutControl1
        Me.ceGroupBySegment.TabIndex = 4
        '
        'ccbSegments
        '
        Me.ccbSegments.Location = New System.Drawing.Point(73, 46)
        Me.ccbSegments.Name = "ccbSegments"
        Me.ccbSegments.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ccbSegments.Size = New System.Drawing.Size(321, 20)
        Me.ccbSegments.StyleController = Me.LayoutControl1
        Me.ccbSegments.TabIndex = 3
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(778, 549)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(758, 529)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = " Client Lists"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem8, Me.LayoutControlItem3, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.EmptySpaceItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(734, 483)
        Me.LayoutControlGroup2.Text = " Client Lists"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ccbSegments
        Me.LayoutControlItem2.CustomizationFormText = "Segment:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(374, 34)
        Me.LayoutControlItem2.Text = "Segment:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.MaintenanceGridControl
        Me.LayoutControlItem1.CustomizationFormText = "Grid"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(734, 423)
        Me.LayoutControlItem1.Text = "Grid"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(562, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(47, 34)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.sbRefreshClientList
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(374, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(72, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(72, 26)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(72, 34)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ceGroupBySegment
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(446, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(116, 23)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(116, 34)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.sbSMSBroadcast
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(609, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(125, 34)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.sbSegmentSelectAll
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 457)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(111, 26)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.sbSegmentClearSelection
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(111, 457)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(116, 26)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(227, 457)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(507, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Segment Allocation"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem4, Me.LayoutControlGroup4, Me.SplitterItem1, Me.EmptySpaceItem2, Me.LayoutControlItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(734, 483)
        Me.LayoutControlGroup3.Text = "Segment Allocation"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.sbSelectAll
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(238, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(58, 26)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(111, 26)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.sbSelectNone
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(349, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(86, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(108, 26)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.gcClientListAllocation
        Me.LayoutControlItem4.CustomizationFormText = "Allocation Clients"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(238, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(496, 457)
        Me.LayoutControlItem4.Text = "Allocation Clients"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "MailChimp Segment Allocation"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.LayoutControlItem7, Me.EmptySpaceItem5, Me.LayoutControlItem11})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(233, 483)
        Me.LayoutControlGroup4.Text = "MailChimp Segment Allocation"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ccbSegmentForUnlisted
        Me.LayoutControlItem5.CustomizationFormText = "Segment"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem5.Text = "Segment"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 204)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(209, 237)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.sbPreviewResult
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 178)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(209, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EmptySpaceItem5.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black
        Me.EmptySpaceItem5.AppearanceItemCaption.Options.UseBackColor = True
        Me.EmptySpaceItem5.AppearanceItemCaption.Options.UseForeColor = True
        Me.EmptySpaceItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem5.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.EmptySpaceItem5.CustomizationFormText = "By default, only Clients who do not have existing segments will be affected. If y" & _
    "ou want to include Clients with segments, please check [Include Clients with exi" & _
    "sting segments] option."
        Me.EmptySpaceItem5.Image = My.Resources.Resources.information
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 47)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 131)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 131)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(209, 131)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "By default, only Clients who do not have existing segments will be affected. If y" & _
    "ou want to include Clients with segments, please check [Include Clients with exi" & _
    "sting segments] option."
        Me.EmptySpaceItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem5.TextVisible = True
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.ceIncludeClientsWithExistingSegments
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(209, 23)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(209, 23)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(209, 23)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(233, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 483)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(576, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(158, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ceGroupAllocationList
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(457, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(119, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'ClientSegmentView
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ClientSegmentView"
        Me.Size = New System.Drawing.Size(778, 549)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSegmentClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoSegmentLUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoSegmentClientLUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoDeleteSegmentClientBE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ceGroupAllocationList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcClientListAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClientListAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoIsSelectedCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceIncludeClientsWithExistingSegments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccbSegmentForUnlisted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceGroupBySegment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccbSegments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSegmentClients As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientSegmentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientSegment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSegmentClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoSegmentLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents repoSegmentClientLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ccbSegments As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ceGroupBySegment As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ccbSegmentForUnlisted As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sbPreviewResult As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents sbRefreshClientList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents sbSelectNone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbSelectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceIncludeClientsWithExistingSegments As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gcClientListAllocation As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClientListAllocation As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSegment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colIsSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoIsSelectedCE As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcolIsSelectedLeft As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ceGroupAllocationList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sbSMSBroadcast As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gcolDeleteSegmentClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoDeleteSegmentClientBE As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents sbSegmentClearSelection As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbSegmentSelectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem

End Class
End Namespace

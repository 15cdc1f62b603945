Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientSegmentView
    Inherits System.Windows.Forms.UserControl

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientSegmentView))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ceGroupAllocationList = New DevExpress.XtraEditors.CheckEdit()
        Me.gcClientListAllocation = New DevExpress.XtraGrid.GridControl()
        Me.gvClientListAllocation = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsSelected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoIsSelectedCE = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colSegment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoSegmentLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.repoSegmentClientLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ceIncludeClientsWithExistingSegments = New DevExpress.XtraEditors.CheckEdit()
        Me.sbSelectNone = New DevExpress.XtraEditors.SimpleButton()
        Me.sbSelectAll = New DevExpress.XtraEditors.SimpleButton()
        Me.sbPreviewResult = New DevExpress.XtraEditors.SimpleButton()
        Me.ccbSegmentForUnlisted = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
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
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ceGroupAllocationList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcClientListAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvClientListAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoIsSelectedCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoSegmentLUE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoSegmentClientLUE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceIncludeClientsWithExistingSegments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccbSegmentForUnlisted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ceGroupAllocationList)
        Me.LayoutControl1.Controls.Add(Me.gcClientListAllocation)
        Me.LayoutControl1.Controls.Add(Me.ceIncludeClientsWithExistingSegments)
        Me.LayoutControl1.Controls.Add(Me.sbSelectNone)
        Me.LayoutControl1.Controls.Add(Me.sbSelectAll)
        Me.LayoutControl1.Controls.Add(Me.sbPreviewResult)
        Me.LayoutControl1.Controls.Add(Me.ccbSegmentForUnlisted)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(902, 364, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(778, 549)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ceGroupAllocationList
        '
        Me.ceGroupAllocationList.Location = New System.Drawing.Point(481, 24)
        Me.ceGroupAllocationList.Name = "ceGroupAllocationList"
        Me.ceGroupAllocationList.Properties.Caption = "Group by Segment"
        Me.ceGroupAllocationList.Size = New System.Drawing.Size(115, 19)
        Me.ceGroupAllocationList.StyleController = Me.LayoutControl1
        Me.ceGroupAllocationList.TabIndex = 5
        '
        'gcClientListAllocation
        '
        Me.gcClientListAllocation.Location = New System.Drawing.Point(262, 50)
        Me.gcClientListAllocation.MainView = Me.gvClientListAllocation
        Me.gcClientListAllocation.Name = "gcClientListAllocation"
        Me.gcClientListAllocation.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoSegmentLUE, Me.repoSegmentClientLUE, Me.repoIsSelectedCE})
        Me.gcClientListAllocation.ShowOnlyPredefinedDetails = True
        Me.gcClientListAllocation.Size = New System.Drawing.Size(492, 475)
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
        'repoSegmentLUE
        '
        Me.repoSegmentLUE.AutoHeight = False
        Me.repoSegmentLUE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoSegmentLUE.Name = "repoSegmentLUE"
        '
        'repoSegmentClientLUE
        '
        Me.repoSegmentClientLUE.AutoHeight = False
        Me.repoSegmentClientLUE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoSegmentClientLUE.Name = "repoSegmentClientLUE"
        '
        'ceIncludeClientsWithExistingSegments
        '
        Me.ceIncludeClientsWithExistingSegments.Location = New System.Drawing.Point(36, 78)
        Me.ceIncludeClientsWithExistingSegments.Name = "ceIncludeClientsWithExistingSegments"
        Me.ceIncludeClientsWithExistingSegments.Properties.Caption = "Include Clients with existing segments"
        Me.ceIncludeClientsWithExistingSegments.Size = New System.Drawing.Size(205, 19)
        Me.ceIncludeClientsWithExistingSegments.StyleController = Me.LayoutControl1
        Me.ceIncludeClientsWithExistingSegments.TabIndex = 10
        '
        'sbSelectNone
        '
        Me.sbSelectNone.Image = My.Resources.Resources.Delete16
        Me.sbSelectNone.Location = New System.Drawing.Point(373, 24)
        Me.sbSelectNone.Name = "sbSelectNone"
        Me.sbSelectNone.Size = New System.Drawing.Size(104, 22)
        Me.sbSelectNone.StyleController = Me.LayoutControl1
        Me.sbSelectNone.TabIndex = 9
        Me.sbSelectNone.Text = "Clear Selection"
        '
        'sbSelectAll
        '
        Me.sbSelectAll.Image = CType(resources.GetObject("sbSelectAll.Image"), System.Drawing.Image)
        Me.sbSelectAll.Location = New System.Drawing.Point(262, 24)
        Me.sbSelectAll.Name = "sbSelectAll"
        Me.sbSelectAll.Size = New System.Drawing.Size(107, 22)
        Me.sbSelectAll.StyleController = Me.LayoutControl1
        Me.sbSelectAll.TabIndex = 8
        Me.sbSelectAll.Text = "Select All"
        '
        'sbPreviewResult
        '
        Me.sbPreviewResult.Location = New System.Drawing.Point(36, 232)
        Me.sbPreviewResult.Name = "sbPreviewResult"
        Me.sbPreviewResult.Size = New System.Drawing.Size(205, 22)
        Me.sbPreviewResult.StyleController = Me.LayoutControl1
        Me.sbPreviewResult.TabIndex = 6
        Me.sbPreviewResult.Text = "Preview Results"
        '
        'ccbSegmentForUnlisted
        '
        Me.ccbSegmentForUnlisted.Location = New System.Drawing.Point(36, 54)
        Me.ccbSegmentForUnlisted.Name = "ccbSegmentForUnlisted"
        Me.ccbSegmentForUnlisted.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ccbSegmentForUnlisted.Size = New System.Drawing.Size(205, 20)
        Me.ccbSegmentForUnlisted.StyleController = Me.LayoutControl1
        Me.ccbSegmentForUnlisted.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(778, 549)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Segment Allocation"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem4, Me.LayoutControlGroup4, Me.SplitterItem1, Me.EmptySpaceItem2, Me.LayoutControlItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(758, 529)
        Me.LayoutControlGroup3.Text = "Segment Allocation"
        Me.LayoutControlGroup3.TextVisible = False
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
        Me.LayoutControlItem4.Size = New System.Drawing.Size(496, 479)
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
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(233, 505)
        Me.LayoutControlGroup4.Text = "Segment Allocation"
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
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(209, 259)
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
        Me.EmptySpaceItem5.CustomizationFormText = "By default, only Clients who do not have existing segments will be affected. If yo" & _
    "u want to include Clients with segments, please check [Include Clients with exist" & _
    "ing segments] option."
        Me.EmptySpaceItem5.Image = My.Resources.Resources.information
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 47)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 131)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 131)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(209, 131)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "By default, only Clients who are not allocated to an existing segment will be show" & _
    "n. If you want to include Clients with segments, please check [Include Clients wi" & _
    "th existing segments] option."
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
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 505)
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
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ceGroupAllocationList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcClientListAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClientListAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoIsSelectedCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoSegmentLUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoSegmentClientLUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceIncludeClientsWithExistingSegments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccbSegmentForUnlisted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ccbSegmentForUnlisted As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents sbPreviewResult As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbSelectNone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbSelectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ceIncludeClientsWithExistingSegments As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gcClientListAllocation As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClientListAllocation As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSegment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoSegmentLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoSegmentClientLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colIsSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoIsSelectedCE As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ceGroupAllocationList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem

End Class
End Namespace

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PermissionsManagement
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colRole = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.grdPermissions = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.gvRolePermissions = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRolePermissionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRoleObject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRoleKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPermissionsObject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPermissionsKey = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPermissionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPermissionDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddDescriptionTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colPermitted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddCheckEnabled = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ddCheckDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ddDescriptionHyperlink = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarSubItemResetPermissions = New DevExpress.XtraBars.BarSubItem()
        Me.btnPreviewChanges = New DevExpress.XtraBars.BarButtonItem()
        Me.btnResetExclude = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReset = New DevExpress.XtraBars.BarButtonItem()
        Me.btnManageRoles = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAddMissing = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnResetPermissions = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdPermissions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRolePermissions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddDescriptionTextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddCheckEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddCheckDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddDescriptionHyperlink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colRole
        '
        Me.colRole.Caption = "Role"
        Me.colRole.FieldName = "Role.Role"
        Me.colRole.Name = "colRole"
        Me.colRole.OptionsColumn.AllowEdit = False
        Me.colRole.OptionsColumn.AllowShowHide = False
        Me.colRole.OptionsColumn.ReadOnly = True
        Me.colRole.Visible = True
        Me.colRole.VisibleIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnApply)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnOK)
        Me.LayoutControl1.Controls.Add(Me.grdPermissions)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1500, 769)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(1386, 726)
        Me.btnApply.Margin = New System.Windows.Forms.Padding(4)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(98, 27)
        Me.btnApply.StyleController = Me.LayoutControl1
        Me.btnApply.TabIndex = 7
        Me.btnApply.Text = "&Apply"
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(1269, 726)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(111, 27)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.ok_16
        Me.btnOK.Location = New System.Drawing.Point(1141, 726)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(122, 27)
        Me.btnOK.StyleController = Me.LayoutControl1
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "&OK"
        '
        'grdPermissions
        '
        Me.grdPermissions.DataSource = Me.XpCollection1
        Me.grdPermissions.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.grdPermissions.Location = New System.Drawing.Point(16, 16)
        Me.grdPermissions.MainView = Me.gvRolePermissions
        Me.grdPermissions.Margin = New System.Windows.Forms.Padding(4)
        Me.grdPermissions.Name = "grdPermissions"
        Me.grdPermissions.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddCheckDisabled, Me.ddCheckEnabled, Me.ddDescriptionHyperlink, Me.ddDescriptionTextEdit})
        Me.grdPermissions.ShowOnlyPredefinedDetails = True
        Me.grdPermissions.Size = New System.Drawing.Size(1468, 704)
        Me.grdPermissions.TabIndex = 4
        Me.grdPermissions.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRolePermissions})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(Global.vellaLix.Data.RolePermissions)
        '
        'gvRolePermissions
        '
        Me.gvRolePermissions.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRolePermissionID, Me.colRoleObject, Me.colRoleKey, Me.colPermissionsObject, Me.colPermissionsKey, Me.colRole, Me.colPermissionID, Me.colPermissionDescription, Me.colPermitted})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.DarkGray
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colRole
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "System Administrator"
        Me.gvRolePermissions.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.gvRolePermissions.GridControl = Me.grdPermissions
        Me.gvRolePermissions.GroupCount = 1
        Me.gvRolePermissions.Name = "gvRolePermissions"
        Me.gvRolePermissions.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvRolePermissions.OptionsDetail.AllowZoomDetail = False
        Me.gvRolePermissions.OptionsDetail.EnableMasterViewMode = False
        Me.gvRolePermissions.OptionsDetail.SmartDetailExpand = False
        Me.gvRolePermissions.OptionsFind.AlwaysVisible = True
        Me.gvRolePermissions.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.gvRolePermissions.OptionsFind.ShowCloseButton = False
        Me.gvRolePermissions.OptionsSelection.MultiSelect = True
        Me.gvRolePermissions.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.gvRolePermissions.OptionsView.EnableAppearanceEvenRow = True
        Me.gvRolePermissions.OptionsView.EnableAppearanceOddRow = True
        Me.gvRolePermissions.OptionsView.ShowDetailButtons = False
        Me.gvRolePermissions.OptionsView.ShowGroupPanel = False
        Me.gvRolePermissions.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colRole, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colRolePermissionID
        '
        Me.colRolePermissionID.FieldName = "RolePermissionID"
        Me.colRolePermissionID.Name = "colRolePermissionID"
        Me.colRolePermissionID.OptionsColumn.AllowEdit = False
        Me.colRolePermissionID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colRoleObject
        '
        Me.colRoleObject.FieldName = "Role!"
        Me.colRoleObject.Name = "colRoleObject"
        Me.colRoleObject.OptionsColumn.AllowEdit = False
        Me.colRoleObject.OptionsColumn.ShowInCustomizationForm = False
        '
        'colRoleKey
        '
        Me.colRoleKey.FieldName = "Role!Key"
        Me.colRoleKey.Name = "colRoleKey"
        Me.colRoleKey.OptionsColumn.AllowEdit = False
        Me.colRoleKey.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPermissionsObject
        '
        Me.colPermissionsObject.FieldName = "Permissions!"
        Me.colPermissionsObject.Name = "colPermissionsObject"
        Me.colPermissionsObject.OptionsColumn.AllowEdit = False
        Me.colPermissionsObject.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPermissionsKey
        '
        Me.colPermissionsKey.FieldName = "Permissions!Key"
        Me.colPermissionsKey.Name = "colPermissionsKey"
        Me.colPermissionsKey.OptionsColumn.AllowEdit = False
        Me.colPermissionsKey.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPermissionID
        '
        Me.colPermissionID.Caption = "Permission ID"
        Me.colPermissionID.FieldName = "Permissions.ID"
        Me.colPermissionID.Name = "colPermissionID"
        Me.colPermissionID.OptionsColumn.AllowEdit = False
        Me.colPermissionID.OptionsColumn.AllowShowHide = False
        Me.colPermissionID.OptionsColumn.ReadOnly = True
        Me.colPermissionID.Visible = True
        Me.colPermissionID.VisibleIndex = 0
        Me.colPermissionID.Width = 166
        '
        'colPermissionDescription
        '
        Me.colPermissionDescription.Caption = "Description"
        Me.colPermissionDescription.ColumnEdit = Me.ddDescriptionTextEdit
        Me.colPermissionDescription.FieldName = "Permissions.Description"
        Me.colPermissionDescription.Name = "colPermissionDescription"
        Me.colPermissionDescription.OptionsColumn.AllowShowHide = False
        Me.colPermissionDescription.Visible = True
        Me.colPermissionDescription.VisibleIndex = 1
        Me.colPermissionDescription.Width = 643
        '
        'ddDescriptionTextEdit
        '
        Me.ddDescriptionTextEdit.AutoHeight = False
        Me.ddDescriptionTextEdit.Name = "ddDescriptionTextEdit"
        Me.ddDescriptionTextEdit.ReadOnly = True
        '
        'colPermitted
        '
        Me.colPermitted.ColumnEdit = Me.ddCheckEnabled
        Me.colPermitted.FieldName = "Permitted"
        Me.colPermitted.Name = "colPermitted"
        Me.colPermitted.Visible = True
        Me.colPermitted.VisibleIndex = 2
        Me.colPermitted.Width = 167
        '
        'ddCheckEnabled
        '
        Me.ddCheckEnabled.AutoHeight = False
        Me.ddCheckEnabled.Name = "ddCheckEnabled"
        '
        'ddCheckDisabled
        '
        Me.ddCheckDisabled.AppearanceDisabled.BackColor = System.Drawing.Color.Silver
        Me.ddCheckDisabled.AppearanceDisabled.Options.UseBackColor = True
        Me.ddCheckDisabled.AutoHeight = False
        Me.ddCheckDisabled.Name = "ddCheckDisabled"
        Me.ddCheckDisabled.ReadOnly = True
        '
        'ddDescriptionHyperlink
        '
        Me.ddDescriptionHyperlink.AutoHeight = False
        Me.ddDescriptionHyperlink.Name = "ddDescriptionHyperlink"
        Me.ddDescriptionHyperlink.SingleClick = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1500, 769)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdPermissions
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1474, 710)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(1125, 710)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(128, 33)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnCancel
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(1253, 710)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(117, 33)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 710)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1125, 33)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnApply
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(1370, 710)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(104, 33)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItemResetPermissions, Me.btnPreviewChanges, Me.btnReset, Me.btnManageRoles, Me.btnAddMissing, Me.btnResetExclude, Me.btnResetPermissions})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 11
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnResetPermissions), New DevExpress.XtraBars.LinkPersistInfo(Me.btnManageRoles), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAddMissing)})
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'BarSubItemResetPermissions
        '
        Me.BarSubItemResetPermissions.Caption = "Reset Permissions"
        Me.BarSubItemResetPermissions.Id = 0
        Me.BarSubItemResetPermissions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnPreviewChanges), New DevExpress.XtraBars.LinkPersistInfo(Me.btnResetExclude), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReset)})
        Me.BarSubItemResetPermissions.Name = "BarSubItemResetPermissions"
        '
        'btnPreviewChanges
        '
        Me.btnPreviewChanges.Caption = "Preview changes..."
        Me.btnPreviewChanges.Id = 5
        Me.btnPreviewChanges.Name = "btnPreviewChanges"
        '
        'btnResetExclude
        '
        Me.btnResetExclude.Caption = "Reset, exclude manual updates..."
        Me.btnResetExclude.Id = 9
        Me.btnResetExclude.Name = "btnResetExclude"
        '
        'btnReset
        '
        Me.btnReset.Caption = "Reset All..."
        Me.btnReset.Id = 6
        Me.btnReset.Name = "btnReset"
        '
        'btnManageRoles
        '
        Me.btnManageRoles.Caption = "Manage Roles..."
        Me.btnManageRoles.Id = 7
        Me.btnManageRoles.Name = "btnManageRoles"
        '
        'btnAddMissing
        '
        Me.btnAddMissing.Caption = "Add missing Client Access records"
        Me.btnAddMissing.Id = 8
        Me.btnAddMissing.Name = "btnAddMissing"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlTop.Size = New System.Drawing.Size(1500, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 798)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1500, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 769)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1500, 29)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 769)
        '
        'btnResetPermissions
        '
        Me.btnResetPermissions.Caption = "Reset Permissions"
        Me.btnResetPermissions.Id = 10
        Me.btnResetPermissions.Name = "btnResetPermissions"
        '
        'PermissionsManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1500, 798)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "PermissionsManagement"
        Me.Text = "Permissions Management"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdPermissions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRolePermissions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddDescriptionTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCheckEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCheckDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddDescriptionHyperlink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdPermissions As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRolePermissions As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents colRolePermissionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRoleObject As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRoleKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPermissionsObject As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPermissionsKey As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRole As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPermissionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPermissionDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPermitted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddCheckDisabled As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ddCheckEnabled As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ddDescriptionHyperlink As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents ddDescriptionTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItemResetPermissions As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnPreviewChanges As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReset As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnManageRoles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAddMissing As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnResetExclude As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnResetPermissions As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace

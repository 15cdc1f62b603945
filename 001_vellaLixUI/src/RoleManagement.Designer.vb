Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoleManagement
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.grdRoles = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.gvRole = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRoleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRole = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIncludeInPractitionerList = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkIncludeInPractitionerList = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colCopy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCopy = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDelete = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnDeleteDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdRoles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRole, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncludeInPractitionerList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeleteDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.grdRoles)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(815, 395)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 361)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(791, 22)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 5
        Me.SimpleButton1.Text = "Close"
        '
        'grdRoles
        '
        Me.grdRoles.DataSource = Me.XpCollection1
        Me.grdRoles.Location = New System.Drawing.Point(12, 12)
        Me.grdRoles.MainView = Me.gvRole
        Me.grdRoles.Name = "grdRoles"
        Me.grdRoles.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnCopy, Me.btnDelete, Me.btnDeleteDisabled, Me.chkIncludeInPractitionerList})
        Me.grdRoles.ShowOnlyPredefinedDetails = True
        Me.grdRoles.Size = New System.Drawing.Size(791, 345)
        Me.grdRoles.TabIndex = 4
        Me.grdRoles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRole})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(vellaLix.Data.Role)
        Me.XpCollection1.Session = Me.Session1
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'gvRole
        '
        Me.gvRole.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRoleID, Me.colRole, Me.colIncludeInPractitionerList, Me.colCopy, Me.colDelete})
        Me.gvRole.GridControl = Me.grdRoles
        Me.gvRole.Name = "gvRole"
        Me.gvRole.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvRole.OptionsCustomization.AllowColumnMoving = False
        Me.gvRole.OptionsCustomization.AllowGroup = False
        Me.gvRole.OptionsCustomization.AllowQuickHideColumns = False
        Me.gvRole.OptionsDetail.SmartDetailExpand = False
        Me.gvRole.OptionsView.EnableAppearanceEvenRow = True
        Me.gvRole.OptionsView.EnableAppearanceOddRow = True
        Me.gvRole.OptionsView.ShowDetailButtons = False
        Me.gvRole.OptionsView.ShowGroupPanel = False
        '
        'colRoleID
        '
        Me.colRoleID.FieldName = "RoleID"
        Me.colRoleID.Name = "colRoleID"
        Me.colRoleID.OptionsColumn.AllowEdit = False
        Me.colRoleID.Visible = True
        Me.colRoleID.VisibleIndex = 0
        Me.colRoleID.Width = 87
        '
        'colRole
        '
        Me.colRole.FieldName = "Role"
        Me.colRole.Name = "colRole"
        Me.colRole.OptionsColumn.AllowEdit = False
        Me.colRole.Visible = True
        Me.colRole.VisibleIndex = 1
        Me.colRole.Width = 305
        '
        'colIncludeInPractitionerList
        '
        Me.colIncludeInPractitionerList.Caption = "Include In Practitioner List"
        Me.colIncludeInPractitionerList.ColumnEdit = Me.chkIncludeInPractitionerList
        Me.colIncludeInPractitionerList.FieldName = "IncludeInPractitionerList"
        Me.colIncludeInPractitionerList.Name = "colIncludeInPractitionerList"
        Me.colIncludeInPractitionerList.Visible = True
        Me.colIncludeInPractitionerList.VisibleIndex = 2
        Me.colIncludeInPractitionerList.Width = 134
        '
        'chkIncludeInPractitionerList
        '
        Me.chkIncludeInPractitionerList.AutoHeight = False
        Me.chkIncludeInPractitionerList.Name = "chkIncludeInPractitionerList"
        '
        'colCopy
        '
        Me.colCopy.ColumnEdit = Me.btnCopy
        Me.colCopy.Name = "colCopy"
        Me.colCopy.OptionsColumn.FixedWidth = True
        Me.colCopy.Visible = True
        Me.colCopy.VisibleIndex = 3
        Me.colCopy.Width = 80
        '
        'btnCopy
        '
        Me.btnCopy.AutoHeight = False
        Me.btnCopy.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Copy", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colDelete
        '
        Me.colDelete.ColumnEdit = Me.btnDelete
        Me.colDelete.Name = "colDelete"
        Me.colDelete.OptionsColumn.FixedWidth = True
        Me.colDelete.Visible = True
        Me.colDelete.VisibleIndex = 4
        Me.colDelete.Width = 62
        '
        'btnDelete
        '
        Me.btnDelete.AutoHeight = False
        Me.btnDelete.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Delete", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnDeleteDisabled
        '
        Me.btnDeleteDisabled.AutoHeight = False
        Me.btnDeleteDisabled.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "N/A", -1, False, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.btnDeleteDisabled.Name = "btnDeleteDisabled"
        Me.btnDeleteDisabled.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(815, 395)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdRoles
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(795, 349)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SimpleButton1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 349)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(795, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'RoleManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 395)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "RoleManagement"
        Me.Text = "Role Management"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdRoles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRole, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncludeInPractitionerList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeleteDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdRoles As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRole As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents colRoleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRole As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCopy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCopy As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDelete As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnDeleteDisabled As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colIncludeInPractitionerList As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkIncludeInPractitionerList As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
End Namespace

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AuthGroupView
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AuthGroupView))
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.MedicareAuthGroupBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAuthGroupName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colColor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInactive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddStatusColour = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MedicareAuthGroupBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddStatusColour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colID
        '
        Me.colID.Caption = "AuthGroupID"
        Me.colID.FieldName = "AuthGroupId"
        Me.colID.Name = "colID"
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaintenanceGridControl.DataSource = Me.MedicareAuthGroupBindingSource
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Enabled = False
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Enabled = False
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Enabled = False
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Enabled = False
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Enabled = False
        Me.MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 140)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddStatusColour})
        Me.MaintenanceGridControl.ShowOnlyPredefinedDetails = True
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(585, 260)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colAuthGroupName, Me.colColor, Me.colInactive})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Silver
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridView1.FormatRules.Add(GridFormatRule1)
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colAuthGroupName
        '
        Me.colAuthGroupName.Caption = "Auth Group Name"
        Me.colAuthGroupName.FieldName = "AuthGroupName"
        Me.colAuthGroupName.Name = "colAuthGroupName"
        Me.colAuthGroupName.Visible = True
        Me.colAuthGroupName.VisibleIndex = 0
        Me.colAuthGroupName.Width = 246
        '
        'colColor
        '
        Me.colColor.AppearanceHeader.Options.UseTextOptions = True
        Me.colColor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colColor.Caption = "Minor ID  (automatically assigned)"
        Me.colColor.FieldName = "MinorId"
        Me.colColor.Name = "colColor"
        Me.colColor.OptionsColumn.AllowEdit = False
        Me.colColor.Visible = True
        Me.colColor.VisibleIndex = 1
        Me.colColor.Width = 159
        '
        'colInactive
        '
        Me.colInactive.Caption = "Active"
        Me.colInactive.FieldName = "AuthGroupActive"
        Me.colInactive.Name = "colInactive"
        Me.colInactive.Visible = True
        Me.colInactive.VisibleIndex = 2
        Me.colInactive.Width = 161
        '
        'ddStatusColour
        '
        Me.ddStatusColour.AutoHeight = False
        Me.ddStatusColour.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddStatusColour.ColorAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ddStatusColour.Name = "ddStatusColour"
        Me.ddStatusColour.StoreColorAsInteger = True
        Me.ddStatusColour.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(585, 60)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "An Auth Group is a list of Providers who submit claims and access reports togethe" &
    "r.<br>" &
    "In general it can be considered synonymous with a Practice Site."
        '
        'LabelControl2
        '
        Me.LabelControl2.AllowHtmlString = True
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Red
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(0, 60)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(585, 80)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = resources.GetString("LabelControl2.Text")
        '
        'AuthGroupView
        '
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "AuthGroupView"
        Me.Size = New System.Drawing.Size(585, 400)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MedicareAuthGroupBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddStatusColour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ddStatusColour As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents MedicareAuthGroupBindingSource As BindingSource
    Friend WithEvents colAuthGroupName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colColor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInactive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
End Namespace

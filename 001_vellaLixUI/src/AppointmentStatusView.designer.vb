Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentStatusView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentStatusView))
        Me.colSystem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.AppointmentStatusBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDisplayName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colColor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddStatusColour = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.colInactive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentStatusBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddStatusColour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colSystem
        '
        Me.colSystem.Caption = "System (Read Only)"
        Me.colSystem.FieldName = "System"
        Me.colSystem.Name = "colSystem"
        Me.colSystem.OptionsColumn.AllowEdit = False
        Me.colSystem.Visible = True
        Me.colSystem.VisibleIndex = 3
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "Id"
        Me.colID.Name = "colID"
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.DataSource = Me.AppointmentStatusBindingSource
        Me.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 50)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddStatusColour})
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(585, 291)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colDisplayName, Me.colColor, Me.colInactive, Me.colSystem})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.colSystem
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Silver
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridView1.FormatRules.Add(GridFormatRule1)
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colDisplayName
        '
        Me.colDisplayName.Caption = "Status Display Name"
        Me.colDisplayName.FieldName = "DisplayName"
        Me.colDisplayName.Name = "colDisplayName"
        Me.colDisplayName.Visible = True
        Me.colDisplayName.VisibleIndex = 0
        '
        'colColor
        '
        Me.colColor.AppearanceHeader.Options.UseTextOptions = True
        Me.colColor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colColor.Caption = "Colour"
        Me.colColor.ColumnEdit = Me.ddStatusColour
        Me.colColor.FieldName = "Color"
        Me.colColor.Name = "colColor"
        Me.colColor.ToolTip = "Colour used to define the Status"
        Me.colColor.Visible = True
        Me.colColor.VisibleIndex = 1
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
        'colInactive
        '
        Me.colInactive.Caption = "Inactive"
        Me.colInactive.FieldName = "Inactive"
        Me.colInactive.Name = "colInactive"
        Me.colInactive.Visible = True
        Me.colInactive.VisibleIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.MaximumSize = New System.Drawing.Size(0, 50)
        Me.LabelControl1.MinimumSize = New System.Drawing.Size(0, 50)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(585, 50)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'AppointmentStatusView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "AppointmentStatusView"
        Me.Size = New System.Drawing.Size(585, 341)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentStatusBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddStatusColour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ddStatusColour As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents AppointmentStatusBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colDisplayName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colColor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInactive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colSystem As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace

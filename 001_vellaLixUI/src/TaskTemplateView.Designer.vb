Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskTemplateView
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.gvTaskTemplate = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTaskTemplateGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoFilenameBE = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colColour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoColourEdit = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.colDefaultDelay = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoDefaultDays = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.colDefaultMessage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoDefaultMessage = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.repoFilenameBEDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTaskTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoFilenameBE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoColourEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoDefaultDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoDefaultMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoFilenameBEDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceGridControl.MainView = Me.gvTaskTemplate
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoFilenameBE, Me.repoFilenameBEDisabled, Me.repoColourEdit, Me.repoDefaultDays, Me.repoDefaultMessage})
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(850, 551)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTaskTemplate})
        '
        'gvTaskTemplate
        '
        Me.gvTaskTemplate.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gvTaskTemplate.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gvTaskTemplate.ColumnPanelRowHeight = 50
        Me.gvTaskTemplate.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTaskTemplateGUID, Me.colName, Me.colFileName, Me.colColour, Me.colDefaultDelay, Me.colDefaultMessage})
        Me.gvTaskTemplate.GridControl = Me.MaintenanceGridControl
        Me.gvTaskTemplate.Name = "gvTaskTemplate"
        Me.gvTaskTemplate.OptionsDetail.EnableMasterViewMode = False
        Me.gvTaskTemplate.OptionsDetail.ShowDetailTabs = False
        Me.gvTaskTemplate.OptionsView.EnableAppearanceEvenRow = True
        Me.gvTaskTemplate.OptionsView.EnableAppearanceOddRow = True
        Me.gvTaskTemplate.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.gvTaskTemplate.OptionsView.ShowAutoFilterRow = True
        Me.gvTaskTemplate.OptionsView.ShowDetailButtons = False
        Me.gvTaskTemplate.OptionsView.ShowGroupPanel = False
        '
        'colTaskTemplateGUID
        '
        Me.colTaskTemplateGUID.FieldName = "TaskTemplateGUID"
        Me.colTaskTemplateGUID.Name = "colTaskTemplateGUID"
        '
        'colName
        '
        Me.colName.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colName.AppearanceHeader.Options.UseFont = True
        Me.colName.AppearanceHeader.Options.UseTextOptions = True
        Me.colName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colName.Caption = "Task Name"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 0
        Me.colName.Width = 164
        '
        'colFileName
        '
        Me.colFileName.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colFileName.AppearanceHeader.Options.UseFont = True
        Me.colFileName.AppearanceHeader.Options.UseTextOptions = True
        Me.colFileName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colFileName.Caption = "Filename"
        Me.colFileName.ColumnEdit = Me.repoFilenameBE
        Me.colFileName.FieldName = "FileName"
        Me.colFileName.Name = "colFileName"
        Me.colFileName.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.colFileName.Visible = True
        Me.colFileName.VisibleIndex = 2
        Me.colFileName.Width = 122
        '
        'repoFilenameBE
        '
        Me.repoFilenameBE.AutoHeight = False
        Me.repoFilenameBE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Select File", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Open", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Open File", Nothing, Nothing, True)})
        Me.repoFilenameBE.Name = "repoFilenameBE"
        Me.repoFilenameBE.ReadOnly = True
        '
        'colColour
        '
        Me.colColour.AppearanceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colColour.AppearanceHeader.Options.UseFont = True
        Me.colColour.AppearanceHeader.Options.UseTextOptions = True
        Me.colColour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colColour.Caption = "Colour"
        Me.colColour.ColumnEdit = Me.repoColourEdit
        Me.colColour.FieldName = "Colour"
        Me.colColour.Name = "colColour"
        Me.colColour.Visible = True
        Me.colColour.VisibleIndex = 1
        Me.colColour.Width = 68
        '
        'repoColourEdit
        '
        Me.repoColourEdit.AutoHeight = False
        Me.repoColourEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoColourEdit.ColorAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.repoColourEdit.Name = "repoColourEdit"
        Me.repoColourEdit.StoreColorAsInteger = True
        '
        'colDefaultDelay
        '
        Me.colDefaultDelay.AppearanceCell.Options.UseTextOptions = True
        Me.colDefaultDelay.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDefaultDelay.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colDefaultDelay.AppearanceHeader.Options.UseFont = True
        Me.colDefaultDelay.AppearanceHeader.Options.UseTextOptions = True
        Me.colDefaultDelay.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDefaultDelay.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colDefaultDelay.Caption = "Default Delay before due (Days)"
        Me.colDefaultDelay.ColumnEdit = Me.repoDefaultDays
        Me.colDefaultDelay.FieldName = "DefaultDelay"
        Me.colDefaultDelay.Name = "colDefaultDelay"
        Me.colDefaultDelay.Visible = True
        Me.colDefaultDelay.VisibleIndex = 4
        Me.colDefaultDelay.Width = 108
        '
        'repoDefaultDays
        '
        Me.repoDefaultDays.AutoHeight = False
        Me.repoDefaultDays.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repoDefaultDays.IsFloatValue = False
        Me.repoDefaultDays.Mask.EditMask = "N00"
        Me.repoDefaultDays.Name = "repoDefaultDays"
        '
        'colDefaultMessage
        '
        Me.colDefaultMessage.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colDefaultMessage.AppearanceHeader.Options.UseFont = True
        Me.colDefaultMessage.AppearanceHeader.Options.UseTextOptions = True
        Me.colDefaultMessage.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDefaultMessage.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colDefaultMessage.Caption = "Default Message to send/show"
        Me.colDefaultMessage.ColumnEdit = Me.repoDefaultMessage
        Me.colDefaultMessage.FieldName = "DefaultMessage"
        Me.colDefaultMessage.Name = "colDefaultMessage"
        Me.colDefaultMessage.Visible = True
        Me.colDefaultMessage.VisibleIndex = 3
        Me.colDefaultMessage.Width = 215
        '
        'repoDefaultMessage
        '
        Me.repoDefaultMessage.Name = "repoDefaultMessage"
        '
        'repoFilenameBEDisabled
        '
        Me.repoFilenameBEDisabled.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.repoFilenameBEDisabled.Appearance.Options.UseBackColor = True
        Me.repoFilenameBEDisabled.AutoHeight = False
        Me.repoFilenameBEDisabled.Name = "repoFilenameBEDisabled"
        Me.repoFilenameBEDisabled.ReadOnly = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TaskTemplateView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Name = "TaskTemplateView"
        Me.Size = New System.Drawing.Size(850, 551)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTaskTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoFilenameBE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoColourEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoDefaultDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoDefaultMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoFilenameBEDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTaskTemplate As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTaskTemplateGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colColour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoFilenameBE As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents repoFilenameBEDisabled As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repoColourEdit As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents colDefaultDelay As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoDefaultDays As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colDefaultMessage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoDefaultMessage As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
End Class
End Namespace

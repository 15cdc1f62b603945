Imports DevExpress.Utils
Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SnippetsView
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
        Me.colSnippetCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddSnippetCategory = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.SnippetsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSnippetGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSnippetsDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SnippetDescriptionTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colSnippetsRTF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddSnippetRTF = New DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit()
        Me.colSnippetsText = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.ddSnippetCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SnippetsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SnippetDescriptionTextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddSnippetRTF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colSnippetCategory
        '
        Me.colSnippetCategory.Caption = "Category"
        Me.colSnippetCategory.ColumnEdit = Me.ddSnippetCategory
        Me.colSnippetCategory.FieldName = "SnippetCategory!Key"
        Me.colSnippetCategory.Name = "colSnippetCategory"
        Me.colSnippetCategory.Visible = True
        Me.colSnippetCategory.VisibleIndex = 0
        Me.colSnippetCategory.Width = 133
        '
        'ddSnippetCategory
        '
        Me.ddSnippetCategory.AutoHeight = False
        Me.ddSnippetCategory.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddSnippetCategory.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SnippetCategoryGUID", "colSnippetCategoryGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SnippetCategoryDescription", 100, "SnippetCategoryDescription"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SnippetCategoryColour", "SnippetCategoryColour", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.ddSnippetCategory.DisplayMember = "SnippetCategoryDescription"
        Me.ddSnippetCategory.Name = "ddSnippetCategory"
        Me.ddSnippetCategory.NullText = "Please select a Category..."
        Me.ddSnippetCategory.ShowHeader = False
        Me.ddSnippetCategory.ValueMember = "SnippetCategoryGUID"
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.DataSource = Me.SnippetsBindingSource
        Me.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SnippetDescriptionTextEdit, Me.ddSnippetCategory, Me.ddSnippetRTF})
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(585, 341)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'SnippetsBindingSource
        '
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSnippetGUID, Me.colSnippetCategory, Me.colSnippetsDescription, Me.colSnippetsRTF, Me.colSnippetsText})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsEditForm.EditFormColumnCount = 1
        Me.GridView1.OptionsLayout.LayoutVersion = "5.0"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.RowHeight = 60
        '
        'colSnippetGUID
        '
        Me.colSnippetGUID.Caption = "Snippet GUID"
        Me.colSnippetGUID.FieldName = "SnippetGUID"
        Me.colSnippetGUID.Name = "colSnippetGUID"
        '
        'colSnippetsDescription
        '
        Me.colSnippetsDescription.Caption = "Snippet Description"
        Me.colSnippetsDescription.ColumnEdit = Me.SnippetDescriptionTextEdit
        Me.colSnippetsDescription.FieldName = "SnippetDescription"
        Me.colSnippetsDescription.Name = "colSnippetsDescription"
        Me.colSnippetsDescription.Visible = True
        Me.colSnippetsDescription.VisibleIndex = 1
        Me.colSnippetsDescription.Width = 132
        '
        'SnippetDescriptionTextEdit
        '
        Me.SnippetDescriptionTextEdit.AutoHeight = False
        Me.SnippetDescriptionTextEdit.MaxLength = 100
        Me.SnippetDescriptionTextEdit.Name = "SnippetDescriptionTextEdit"
        '
        'colSnippetsRTF
        '
        Me.colSnippetsRTF.Caption = "Snippet Text"
        Me.colSnippetsRTF.ColumnEdit = Me.ddSnippetRTF
        Me.colSnippetsRTF.FieldName = "SnippetRichText"
        Me.colSnippetsRTF.Name = "colSnippetsRTF"
        Me.colSnippetsRTF.OptionsEditForm.RowSpan = 5
        Me.colSnippetsRTF.Visible = True
        Me.colSnippetsRTF.VisibleIndex = 2
        Me.colSnippetsRTF.Width = 299
        '
        'ddSnippetRTF
        '
        Me.ddSnippetRTF.Name = "ddSnippetRTF"
        Me.ddSnippetRTF.OptionsExport.Rtf.ExportTheme = True
        Me.ddSnippetRTF.ShowCaretInReadOnly = False
        '
        'colSnippetsText
        '
        Me.colSnippetsText.Caption = "SnippetPlainText"
        Me.colSnippetsText.FieldName = "SnippetText"
        Me.colSnippetsText.Name = "colSnippetsText"
        '
        'SnippetsView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Name = "SnippetsView"
        Me.Size = New System.Drawing.Size(585, 341)
        CType(Me.ddSnippetCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SnippetsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SnippetDescriptionTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddSnippetRTF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SnippetsBindingSource As BindingSource
    Friend WithEvents colSnippetGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSnippetsRTF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSnippetsDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SnippetDescriptionTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colSnippetCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddSnippetCategory As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ddSnippetRTF As DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit
    Friend WithEvents colSnippetsText As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace

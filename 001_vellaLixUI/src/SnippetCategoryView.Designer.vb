Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SnippetCategoryView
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
        Me.SnippetCategoryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SnippetCategoryDescriptionTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ddCategoryColorEdit = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSnippetCategoryGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSnippetCategoryDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSnippetCategoryColour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        CType(Me.SnippetCategoryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SnippetCategoryDescriptionTextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddCategoryColorEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SnippetCategoryDescriptionTextEdit
        '
        Me.SnippetCategoryDescriptionTextEdit.AutoHeight = False
        Me.SnippetCategoryDescriptionTextEdit.MaxLength = 100
        Me.SnippetCategoryDescriptionTextEdit.Name = "SnippetCategoryDescriptionTextEdit"
        '
        'ddCategoryColorEdit
        '
        Me.ddCategoryColorEdit.AutoHeight = False
        Me.ddCategoryColorEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddCategoryColorEdit.ColorAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ddCategoryColorEdit.ColorText = DevExpress.XtraEditors.Controls.ColorText.[Integer]
        Me.ddCategoryColorEdit.Name = "ddCategoryColorEdit"
        Me.ddCategoryColorEdit.StoreColorAsInteger = True
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSnippetCategoryGUID, Me.colSnippetCategoryDescription, Me.colSnippetCategoryColour})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colSnippetCategoryGUID
        '
        Me.colSnippetCategoryGUID.Caption = "SnippetCategoryGUID"
        Me.colSnippetCategoryGUID.FieldName = "SnippetCategoryGUID"
        Me.colSnippetCategoryGUID.Name = "colSnippetCategoryGUID"
        '
        'colSnippetCategoryDescription
        '
        Me.colSnippetCategoryDescription.Caption = "Description"
        Me.colSnippetCategoryDescription.ColumnEdit = Me.SnippetCategoryDescriptionTextEdit
        Me.colSnippetCategoryDescription.FieldName = "SnippetCategoryDescription"
        Me.colSnippetCategoryDescription.Name = "colSnippetCategoryDescription"
        Me.colSnippetCategoryDescription.Visible = True
        Me.colSnippetCategoryDescription.VisibleIndex = 0
        Me.colSnippetCategoryDescription.Width = 300
        '
        'colSnippetCategoryColour
        '
        Me.colSnippetCategoryColour.Caption = "Category Colour"
        Me.colSnippetCategoryColour.ColumnEdit = Me.ddCategoryColorEdit
        Me.colSnippetCategoryColour.FieldName = "SnippetCategoryColour"
        Me.colSnippetCategoryColour.Name = "colSnippetCategoryColour"
        Me.colSnippetCategoryColour.Visible = True
        Me.colSnippetCategoryColour.VisibleIndex = 1
        Me.colSnippetCategoryColour.Width = 63
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.DataSource = Me.SnippetCategoryBindingSource
        Me.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SnippetCategoryDescriptionTextEdit, Me.ddCategoryColorEdit})
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(585, 341)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'SnippetCategoryView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Name = "SnippetCategoryView"
        Me.Size = New System.Drawing.Size(585, 341)
        CType(Me.SnippetCategoryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SnippetCategoryDescriptionTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCategoryColorEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SnippetCategoryBindingSource As BindingSource
    Friend WithEvents SnippetCategoryDescriptionTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ddCategoryColorEdit As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSnippetCategoryGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSnippetCategoryDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSnippetCategoryColour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
End Class
End Namespace

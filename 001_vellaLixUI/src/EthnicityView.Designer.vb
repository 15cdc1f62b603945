Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EthnicityView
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
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.EthnicityBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colEthnicityGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEthnicity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EthnicityBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaintenanceGridControl.DataSource = Me.EthnicityBindingSource
        Me.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.MaintenanceGridControl.ShowOnlyPredefinedDetails = True
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(408, 341)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEthnicityGUID, Me.colEthnicity})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        '
        'colEthnicityGUID
        '
        Me.colEthnicityGUID.Caption = "EthnicityGUID"
        Me.colEthnicityGUID.FieldName = "EthnicityGUID"
        Me.colEthnicityGUID.Name = "colEthnicityGUID"
        '
        'colEthnicity
        '
        Me.colEthnicity.Caption = "Ethnicity"
        Me.colEthnicity.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colEthnicity.FieldName = "Ethnicity_"
        Me.colEthnicity.Name = "colEthnicity"
        Me.colEthnicity.Visible = True
        Me.colEthnicity.VisibleIndex = 0
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 50
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'EthnicityView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Name = "EthnicityView"
        Me.Size = New System.Drawing.Size(408, 341)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EthnicityBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colEthnicityGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEthnicity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EthnicityBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

End Class
End Namespace

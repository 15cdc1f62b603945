Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CancellationReasonView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.CancellationReasonBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCancellationReasonGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCancellationReason = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCancellationReasonInactive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkCancellationReasonInactive = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancellationReasonBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCancellationReasonInactive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaintenanceGridControl.DataSource = Me.CancellationReasonBindingSource
        Me.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkCancellationReasonInactive})
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(408, 341)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCancellationReasonGUID, Me.colCancellationReason, Me.colCancellationReasonInactive})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCancellationReason, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colCancellationReasonGUID
        '
        Me.colCancellationReasonGUID.Caption = "CancellationReasonGUID"
        Me.colCancellationReasonGUID.FieldName = "CancellationReasonGUID"
        Me.colCancellationReasonGUID.Name = "colCancellationReasonGUID"
        '
        'colCancellationReason
        '
        Me.colCancellationReason.Caption = "Cancellation Reason"
        Me.colCancellationReason.FieldName = "CancellationReason_"
        Me.colCancellationReason.Name = "colCancellationReason"
        Me.colCancellationReason.Visible = True
        Me.colCancellationReason.VisibleIndex = 0
        Me.colCancellationReason.Width = 284
        '
        'colCancellationReasonInactive
        '
        Me.colCancellationReasonInactive.Caption = "Inactive"
        Me.colCancellationReasonInactive.ColumnEdit = Me.chkCancellationReasonInactive
        Me.colCancellationReasonInactive.FieldName = "CancellationReasonInactive"
        Me.colCancellationReasonInactive.Name = "colCancellationReasonInactive"
        Me.colCancellationReasonInactive.Visible = True
        Me.colCancellationReasonInactive.VisibleIndex = 1
        Me.colCancellationReasonInactive.Width = 103
        '
        'chkCancellationReasonInactive
        '
        Me.chkCancellationReasonInactive.AutoHeight = False
        Me.chkCancellationReasonInactive.Name = "chkCancellationReasonInactive"
        '
        'CancellationReasonView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Name = "CancellationReasonView"
        Me.Size = New System.Drawing.Size(408, 341)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancellationReasonBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCancellationReasonInactive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CancellationReasonBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colCancellationReasonGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCancellationReason As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCancellationReasonInactive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkCancellationReasonInactive As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
End Namespace

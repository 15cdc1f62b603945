Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SegmentView
    Inherits System.Windows.Forms.UserControl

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

        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSegmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSegment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.calSegmentDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.ShowOnlyPredefinedDetails = True
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(606, 341)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSegmentGUID, Me.colSegment, Me.calSegmentDescription})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        '
        'colSegmentGUID
        '
        Me.colSegmentGUID.Caption = "SegmentGUID"
        Me.colSegmentGUID.FieldName = "SegmentGUID"
        Me.colSegmentGUID.Name = "colSegmentGUID"
        '
        'colSegment
        '
        Me.colSegment.Caption = "Segment Name"
        Me.colSegment.FieldName = "SegmentName"
        Me.colSegment.Name = "colSegment"
        Me.colSegment.Visible = True
        Me.colSegment.VisibleIndex = 0
        Me.colSegment.Width = 104
        '
        'calSegmentDescription
        '
        Me.calSegmentDescription.Caption = "Description"
        Me.calSegmentDescription.FieldName = "SegmentDescription"
        Me.calSegmentDescription.Name = "calSegmentDescription"
        Me.calSegmentDescription.Visible = True
        Me.calSegmentDescription.VisibleIndex = 1
        Me.calSegmentDescription.Width = 286
        '
        'SegmentView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Name = "SegmentView"
        Me.Size = New System.Drawing.Size(606, 341)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSegmentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSegment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents calSegmentDescription As DevExpress.XtraGrid.Columns.GridColumn

End Class
End Namespace

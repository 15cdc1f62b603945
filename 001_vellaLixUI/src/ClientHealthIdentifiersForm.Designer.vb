Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientHealthIdentifiersForm
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.GridHistoricalHealthIdentifiers = New DevExpress.XtraGrid.GridControl()
		Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.colHealthIdentifer = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colNumberStatus = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colRecordStatus = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colAssignmentDate = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colCurrent = New DevExpress.XtraGrid.Columns.GridColumn()
		CType(Me.GridHistoricalHealthIdentifiers, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GridHistoricalHealthIdentifiers
		'
		Me.GridHistoricalHealthIdentifiers.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GridHistoricalHealthIdentifiers.Location = New System.Drawing.Point(0, 0)
		Me.GridHistoricalHealthIdentifiers.MainView = Me.GridView1
		Me.GridHistoricalHealthIdentifiers.Name = "GridHistoricalHealthIdentifiers"
		Me.GridHistoricalHealthIdentifiers.Size = New System.Drawing.Size(457, 252)
		Me.GridHistoricalHealthIdentifiers.TabIndex = 0
		Me.GridHistoricalHealthIdentifiers.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
		'
		'GridView1
		'
		Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colHealthIdentifer, Me.colNumberStatus, Me.colRecordStatus, Me.colAssignmentDate, Me.colCurrent})
		Me.GridView1.GridControl = Me.GridHistoricalHealthIdentifiers
		Me.GridView1.Name = "GridView1"
		Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
		Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
		Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
		Me.GridView1.OptionsBehavior.Editable = False
		Me.GridView1.OptionsBehavior.ReadOnly = True
		Me.GridView1.OptionsCustomization.AllowColumnMoving = False
		Me.GridView1.OptionsCustomization.AllowFilter = False
		Me.GridView1.OptionsCustomization.AllowGroup = False
		Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
		Me.GridView1.OptionsFilter.AllowColumnMRUFilterList = False
		Me.GridView1.OptionsFilter.AllowFilterEditor = False
		Me.GridView1.OptionsFind.AllowFindPanel = False
		Me.GridView1.OptionsLayout.Columns.AddNewColumns = False
		Me.GridView1.OptionsLayout.Columns.RemoveOldColumns = False
		Me.GridView1.OptionsView.ShowGroupPanel = False
		Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colAssignmentDate, DevExpress.Data.ColumnSortOrder.Descending)})
		'
		'colHealthIdentifer
		'
		Me.colHealthIdentifer.Caption = "Health Identifer"
		Me.colHealthIdentifer.FieldName = "HealthIdentifer"
		Me.colHealthIdentifer.Name = "colHealthIdentifer"
		Me.colHealthIdentifer.Visible = True
		Me.colHealthIdentifer.VisibleIndex = 0
		'
		'colNumberStatus
		'
		Me.colNumberStatus.Caption = "Status"
		Me.colNumberStatus.FieldName = "NumberStatus"
		Me.colNumberStatus.Name = "colNumberStatus"
		Me.colNumberStatus.Visible = True
		Me.colNumberStatus.VisibleIndex = 1
		'
		'colRecordStatus
		'
		Me.colRecordStatus.Caption = "Record Status"
		Me.colRecordStatus.FieldName = "RecordStatus"
		Me.colRecordStatus.Name = "colRecordStatus"
		Me.colRecordStatus.Visible = True
		Me.colRecordStatus.VisibleIndex = 2
		'
		'colAssignmentDate
		'
		Me.colAssignmentDate.Caption = "Assignment Date"
		Me.colAssignmentDate.DisplayFormat.FormatString = "g"
		Me.colAssignmentDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
		Me.colAssignmentDate.FieldName = "AssignmentDate"
		Me.colAssignmentDate.Name = "colAssignmentDate"
		Me.colAssignmentDate.Visible = True
		Me.colAssignmentDate.VisibleIndex = 3
		'
		'colCurrent
		'
		Me.colCurrent.Caption = "Current"
		Me.colCurrent.FieldName = "Current"
		Me.colCurrent.Name = "colCurrent"
		Me.colCurrent.OptionsColumn.AllowEdit = False
		Me.colCurrent.OptionsColumn.AllowFocus = False
		Me.colCurrent.OptionsColumn.ReadOnly = True
		Me.colCurrent.Visible = True
		Me.colCurrent.VisibleIndex = 4
		'
		'ClientHealthIdentifiersForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(457, 252)
		Me.Controls.Add(Me.GridHistoricalHealthIdentifiers)
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "ClientHealthIdentifiersForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Client Health Identifiers"
		CType(Me.GridHistoricalHealthIdentifiers, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GridHistoricalHealthIdentifiers As DevExpress.XtraGrid.GridControl
	Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents colHealthIdentifer As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colNumberStatus As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colRecordStatus As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colAssignmentDate As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colCurrent As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace

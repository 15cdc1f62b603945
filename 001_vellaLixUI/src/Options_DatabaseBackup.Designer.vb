Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options_DatabaseBackup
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.tlBackupFiles = New DevExpress.XtraTreeList.TreeList()
        Me.colID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colParentID = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colImageIndex = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colBackupFile = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colBackupFilePath = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colFileDate1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ddFileDateTime = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.btnRestore = New DevExpress.XtraEditors.SimpleButton()
        Me.chkDoNotPromptOnShutdown = New DevExpress.XtraEditors.CheckEdit()
        Me.btnDBBackup = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDBBackupLocationSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.DBBackupLocationTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.mnuBackup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.dsBackupFiles = New System.Data.DataSet()
        Me.tblBackupFiles = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        CType(Me.LayoutControl1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.LayoutControl1.SuspendLayout
        CType(Me.tlBackupFiles,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ddFileDateTime,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkDoNotPromptOnShutdown.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DBBackupLocationTextEdit.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlGroup2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem5,System.ComponentModel.ISupportInitialize).BeginInit
        Me.mnuBackup.SuspendLayout
        CType(Me.dsBackupFiles,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.tblBackupFiles,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.tlBackupFiles)
        Me.LayoutControl1.Controls.Add(Me.btnRestore)
        Me.LayoutControl1.Controls.Add(Me.chkDoNotPromptOnShutdown)
        Me.LayoutControl1.Controls.Add(Me.btnDBBackup)
        Me.LayoutControl1.Controls.Add(Me.btnDBBackupLocationSelect)
        Me.LayoutControl1.Controls.Add(Me.DBBackupLocationTextEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(660, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'tlBackupFiles
        '
        Me.tlBackupFiles.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colID, Me.colParentID, Me.colImageIndex, Me.colBackupFile, Me.colBackupFilePath, Me.colFileDate1})
        Me.tlBackupFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.tlBackupFiles.DataMember = "tblBackupFiles"
        Me.tlBackupFiles.Location = New System.Drawing.Point(24, 132)
        Me.tlBackupFiles.Name = "tlBackupFiles"
        Me.tlBackupFiles.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddFileDateTime})
        Me.tlBackupFiles.Size = New System.Drawing.Size(612, 518)
        Me.tlBackupFiles.TabIndex = 14
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.Width = 50
        '
        'colParentID
        '
        Me.colParentID.Caption = "ParentID"
        Me.colParentID.FieldName = "ParentID"
        Me.colParentID.Name = "colParentID"
        '
        'colImageIndex
        '
        Me.colImageIndex.Caption = "ImageIndex"
        Me.colImageIndex.FieldName = "ImageIndex"
        Me.colImageIndex.Name = "colImageIndex"
        '
        'colBackupFile
        '
        Me.colBackupFile.Caption = "Backup File"
        Me.colBackupFile.FieldName = "BackupFile"
        Me.colBackupFile.MinWidth = 34
        Me.colBackupFile.Name = "colBackupFile"
        Me.colBackupFile.Visible = True
        Me.colBackupFile.VisibleIndex = 0
        Me.colBackupFile.Width = 80
        '
        'colBackupFilePath
        '
        Me.colBackupFilePath.Caption = "BackupFilePath"
        Me.colBackupFilePath.FieldName = "BackupFilePath"
        Me.colBackupFilePath.Name = "colBackupFilePath"
        Me.colBackupFilePath.Width = 80
        '
        'colFileDate1
        '
        Me.colFileDate1.Caption = "Date"
        Me.colFileDate1.ColumnEdit = Me.ddFileDateTime
        Me.colFileDate1.FieldName = "FileDate"
        Me.colFileDate1.Name = "colFileDate1"
        Me.colFileDate1.Visible = True
        Me.colFileDate1.VisibleIndex = 1
        '
        'ddFileDateTime
        '
        Me.ddFileDateTime.AutoHeight = false
        Me.ddFileDateTime.Name = "ddFileDateTime"
        '
        'btnRestore
        '
        Me.btnRestore.Enabled = false
        Me.btnRestore.Location = New System.Drawing.Point(24, 654)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(612, 22)
        Me.btnRestore.StyleController = Me.LayoutControl1
        Me.btnRestore.TabIndex = 13
        Me.btnRestore.Text = "Restore Selected File"
        '
        'chkDoNotPromptOnShutdown
        '
        Me.chkDoNotPromptOnShutdown.Location = New System.Drawing.Point(12, 52)
        Me.chkDoNotPromptOnShutdown.Name = "chkDoNotPromptOnShutdown"
        Me.chkDoNotPromptOnShutdown.Properties.Caption = "Do not prompt to backup on shutdown"
        Me.chkDoNotPromptOnShutdown.Size = New System.Drawing.Size(636, 19)
        Me.chkDoNotPromptOnShutdown.StyleController = Me.LayoutControl1
        Me.chkDoNotPromptOnShutdown.TabIndex = 12
        '
        'btnDBBackup
        '
        Me.btnDBBackup.Image = My.Resources.Resources.Backup32
        Me.btnDBBackup.Location = New System.Drawing.Point(12, 12)
        Me.btnDBBackup.Name = "btnDBBackup"
        Me.btnDBBackup.Size = New System.Drawing.Size(636, 36)
        Me.btnDBBackup.StyleController = Me.LayoutControl1
        Me.btnDBBackup.TabIndex = 9
        Me.btnDBBackup.Text = "Backup"
        '
        'btnDBBackupLocationSelect
        '
        Me.btnDBBackupLocationSelect.Location = New System.Drawing.Point(618, 75)
        Me.btnDBBackupLocationSelect.Name = "btnDBBackupLocationSelect"
        Me.btnDBBackupLocationSelect.Size = New System.Drawing.Size(30, 22)
        Me.btnDBBackupLocationSelect.StyleController = Me.LayoutControl1
        Me.btnDBBackupLocationSelect.TabIndex = 11
        Me.btnDBBackupLocationSelect.Text = "..."
        '
        'DBBackupLocationTextEdit
        '
        Me.DBBackupLocationTextEdit.Enabled = false
        Me.DBBackupLocationTextEdit.Location = New System.Drawing.Point(129, 75)
        Me.DBBackupLocationTextEdit.Name = "DBBackupLocationTextEdit"
        Me.DBBackupLocationTextEdit.Size = New System.Drawing.Size(485, 20)
        Me.DBBackupLocationTextEdit.StyleController = Me.LayoutControl1
        Me.DBBackupLocationTextEdit.TabIndex = 10
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = false
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(660, 700)
        Me.LayoutControlGroup1.TextVisible = false
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkDoNotPromptOnShutdown
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(640, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = false
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnDBBackup
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(640, 40)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = false
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.DBBackupLocationTextEdit
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 63)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(606, 26)
        Me.LayoutControlItem4.Text = "Backup to this Location:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(114, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnDBBackupLocationSelect
        Me.LayoutControlItem3.Location = New System.Drawing.Point(606, 63)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(34, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = false
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(640, 591)
        Me.LayoutControlGroup2.Text = "Restore"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnRestore
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 522)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(616, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = false
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.tlBackupFiles
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(616, 522)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = false
        '
        'mnuBackup
        '
        Me.mnuBackup.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuBackup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDelete})
        Me.mnuBackup.Name = "mnuBackup"
        Me.mnuBackup.Size = New System.Drawing.Size(157, 52)
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.Delete16
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(156, 26)
        Me.btnDelete.Text = "Delete"
        '
        'dsBackupFiles
        '
        Me.dsBackupFiles.DataSetName = "dsBackupFiles"
        Me.dsBackupFiles.Tables.AddRange(New System.Data.DataTable() {Me.tblBackupFiles})
        '
        'tblBackupFiles
        '
        Me.tblBackupFiles.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6})
        Me.tblBackupFiles.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"ID"}, true)})
        Me.tblBackupFiles.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn1}
        Me.tblBackupFiles.TableName = "tblBackupFiles"
        '
        'DataColumn1
        '
        Me.DataColumn1.AllowDBNull = false
        Me.DataColumn1.ColumnName = "ID"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "ParentID"
        Me.DataColumn2.DataType = GetType(Integer)
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "ImageIndex"
        Me.DataColumn3.DataType = GetType(Integer)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "BackupFile"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "BackupFilePath"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "FileDate"
        Me.DataColumn6.DataType = GetType(Date)
        '
        'Options_DatabaseBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Options_DatabaseBackup"
        Me.Size = New System.Drawing.Size(660, 700)
        CType(Me.LayoutControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.LayoutControl1.ResumeLayout(false)
        CType(Me.tlBackupFiles,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ddFileDateTime,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkDoNotPromptOnShutdown.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DBBackupLocationTextEdit.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem5,System.ComponentModel.ISupportInitialize).EndInit
        Me.mnuBackup.ResumeLayout(false)
        CType(Me.dsBackupFiles,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.tblBackupFiles,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chkDoNotPromptOnShutdown As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnDBBackup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDBBackupLocationSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DBBackupLocationTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tlBackupFiles As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colID As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colParentID As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colImageIndex As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colBackupFile As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colBackupFilePath As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colFileDate1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ddFileDateTime As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnRestore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents mnuBackup As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dsBackupFiles As System.Data.DataSet
    Friend WithEvents tblBackupFiles As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
End Class
End Namespace

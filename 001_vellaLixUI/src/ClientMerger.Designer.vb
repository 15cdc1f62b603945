Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientMerger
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
        Me.chkRefreshClients = New DevExpress.XtraEditors.CheckEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMerge = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ddRecordToKeep = New DevExpress.XtraEditors.LookUpEdit()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.grdRecordToKeep = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.EditorRow8 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow9 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow10 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow11 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow12 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow13 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow14 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.grdRecordToRemove = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.EditorRow1 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow2 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow3 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow4 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow5 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow6 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRow7 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.ddRecordToRemove = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkRefreshClients.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddRecordToKeep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRecordToKeep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRecordToRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddRecordToRemove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkRefreshClients)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnMerge)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.ddRecordToKeep)
        Me.LayoutControl1.Controls.Add(Me.grdRecordToKeep)
        Me.LayoutControl1.Controls.Add(Me.grdRecordToRemove)
        Me.LayoutControl1.Controls.Add(Me.ddRecordToRemove)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(516, 406)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkRefreshClients
        '
        Me.chkRefreshClients.Location = New System.Drawing.Point(2, 382)
        Me.chkRefreshClients.Name = "chkRefreshClients"
        Me.chkRefreshClients.Properties.Caption = "Refresh Client List after every merge"
        Me.chkRefreshClients.Size = New System.Drawing.Size(208, 19)
        Me.chkRefreshClients.StyleController = Me.LayoutControl1
        Me.chkRefreshClients.TabIndex = 10
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(389, 382)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(125, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'btnMerge
        '
        Me.btnMerge.Image = My.Resources.Resources.conciliation_16
        Me.btnMerge.Location = New System.Drawing.Point(279, 382)
        Me.btnMerge.Name = "btnMerge"
        Me.btnMerge.Size = New System.Drawing.Size(106, 22)
        Me.btnMerge.StyleController = Me.LayoutControl1
        Me.btnMerge.TabIndex = 2
        Me.btnMerge.Text = "Merge Record"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Image = My.Resources.Resources.clients_save_16
        Me.LabelControl2.Appearance.Options.UseImage = True
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.Location = New System.Drawing.Point(2, 191)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(207, 29)
        Me.LabelControl2.StyleController = Me.LayoutControl1
        Me.LabelControl2.TabIndex = 9
        Me.LabelControl2.Text = "Into this Clients Record..."
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Image = My.Resources.Resources.clients_next_16
        Me.LabelControl1.Appearance.Options.UseImage = True
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(207, 23)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "Merge this Clients record...."
        '
        'ddRecordToKeep
        '
        Me.ddRecordToKeep.Location = New System.Drawing.Point(2, 224)
        Me.ddRecordToKeep.Name = "ddRecordToKeep"
        Me.ddRecordToKeep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddRecordToKeep.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientID", 57, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Full Name", 53, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddRecordToKeep.Properties.DataSource = Me.ClientBindingSource
        Me.ddRecordToKeep.Properties.DisplayMember = "ClientFirstLastName"
        Me.ddRecordToKeep.Properties.NullText = "<Select a Client>"
        Me.ddRecordToKeep.Properties.ShowHeader = False
        Me.ddRecordToKeep.Properties.ValueMember = "ClientGUID"
        Me.ddRecordToKeep.Size = New System.Drawing.Size(207, 20)
        Me.ddRecordToKeep.StyleController = Me.LayoutControl1
        Me.ddRecordToKeep.TabIndex = 1
        '
        'grdRecordToKeep
        '
        Me.grdRecordToKeep.Appearance.Category.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.grdRecordToKeep.Appearance.Category.BorderColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.grdRecordToKeep.Appearance.Category.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdRecordToKeep.Appearance.Category.ForeColor = System.Drawing.Color.Black
        Me.grdRecordToKeep.Appearance.Category.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.Category.Options.UseBorderColor = True
        Me.grdRecordToKeep.Appearance.Category.Options.UseFont = True
        Me.grdRecordToKeep.Appearance.Category.Options.UseForeColor = True
        Me.grdRecordToKeep.Appearance.CategoryExpandButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.grdRecordToKeep.Appearance.CategoryExpandButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.grdRecordToKeep.Appearance.CategoryExpandButton.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.CategoryExpandButton.Options.UseBorderColor = True
        Me.grdRecordToKeep.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.grdRecordToKeep.Appearance.Empty.BackColor2 = System.Drawing.Color.White
        Me.grdRecordToKeep.Appearance.Empty.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.ExpandButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.grdRecordToKeep.Appearance.ExpandButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.grdRecordToKeep.Appearance.ExpandButton.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.ExpandButton.Options.UseBorderColor = True
        Me.grdRecordToKeep.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.grdRecordToKeep.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.grdRecordToKeep.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.FocusedCell.Options.UseForeColor = True
        Me.grdRecordToKeep.Appearance.FocusedRecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.grdRecordToKeep.Appearance.FocusedRecord.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.grdRecordToKeep.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.grdRecordToKeep.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdRecordToKeep.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.grdRecordToKeep.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.grdRecordToKeep.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.grdRecordToKeep.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.grdRecordToKeep.Appearance.HorzLine.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.RecordValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.grdRecordToKeep.Appearance.RecordValue.ForeColor = System.Drawing.Color.Black
        Me.grdRecordToKeep.Appearance.RecordValue.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.RecordValue.Options.UseForeColor = True
        Me.grdRecordToKeep.Appearance.RowHeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.grdRecordToKeep.Appearance.RowHeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.grdRecordToKeep.Appearance.RowHeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.grdRecordToKeep.Appearance.RowHeaderPanel.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.RowHeaderPanel.Options.UseBorderColor = True
        Me.grdRecordToKeep.Appearance.RowHeaderPanel.Options.UseForeColor = True
        Me.grdRecordToKeep.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.grdRecordToKeep.Appearance.VertLine.BorderColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.grdRecordToKeep.Appearance.VertLine.Options.UseBackColor = True
        Me.grdRecordToKeep.Appearance.VertLine.Options.UseBorderColor = True
        Me.grdRecordToKeep.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.grdRecordToKeep.Location = New System.Drawing.Point(225, 227)
        Me.grdRecordToKeep.Name = "grdRecordToKeep"
        Me.grdRecordToKeep.OptionsBehavior.Editable = False
        Me.grdRecordToKeep.RecordWidth = 159
        Me.grdRecordToKeep.RowHeaderWidth = 97
        Me.grdRecordToKeep.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.EditorRow8, Me.EditorRow9, Me.EditorRow10, Me.EditorRow11, Me.EditorRow12, Me.EditorRow13, Me.EditorRow14})
        Me.grdRecordToKeep.Size = New System.Drawing.Size(277, 139)
        Me.grdRecordToKeep.TabIndex = 6
        '
        'EditorRow8
        '
        Me.EditorRow8.Name = "EditorRow8"
        Me.EditorRow8.Properties.Caption = "ClientID"
        Me.EditorRow8.Properties.FieldName = "ClientGUID"
        '
        'EditorRow9
        '
        Me.EditorRow9.Name = "EditorRow9"
        Me.EditorRow9.Properties.Caption = "First"
        Me.EditorRow9.Properties.FieldName = "FirstName"
        '
        'EditorRow10
        '
        Me.EditorRow10.Name = "EditorRow10"
        Me.EditorRow10.Properties.Caption = "Last"
        Me.EditorRow10.Properties.FieldName = "LastName"
        '
        'EditorRow11
        '
        Me.EditorRow11.Name = "EditorRow11"
        Me.EditorRow11.Properties.Caption = "Record Created"
        Me.EditorRow11.Properties.FieldName = "ClientCreated"
        '
        'EditorRow12
        '
        Me.EditorRow12.Height = 16
        Me.EditorRow12.Name = "EditorRow12"
        Me.EditorRow12.Properties.Caption = "Last Updated"
        Me.EditorRow12.Properties.FieldName = "ClientLastUpdated"
        '
        'EditorRow13
        '
        Me.EditorRow13.Name = "EditorRow13"
        Me.EditorRow13.Properties.Caption = "Date of Birth"
        Me.EditorRow13.Properties.FieldName = "DateOfBirth"
        '
        'EditorRow14
        '
        Me.EditorRow14.Height = 40
        Me.EditorRow14.Name = "EditorRow14"
        Me.EditorRow14.Properties.Caption = "Notes"
        Me.EditorRow14.Properties.FieldName = "Notes"
        '
        'grdRecordToRemove
        '
        Me.grdRecordToRemove.Appearance.Category.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.grdRecordToRemove.Appearance.Category.BorderColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.grdRecordToRemove.Appearance.Category.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grdRecordToRemove.Appearance.Category.ForeColor = System.Drawing.Color.Black
        Me.grdRecordToRemove.Appearance.Category.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.Category.Options.UseBorderColor = True
        Me.grdRecordToRemove.Appearance.Category.Options.UseFont = True
        Me.grdRecordToRemove.Appearance.Category.Options.UseForeColor = True
        Me.grdRecordToRemove.Appearance.CategoryExpandButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.grdRecordToRemove.Appearance.CategoryExpandButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.grdRecordToRemove.Appearance.CategoryExpandButton.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.CategoryExpandButton.Options.UseBorderColor = True
        Me.grdRecordToRemove.Appearance.Empty.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.grdRecordToRemove.Appearance.Empty.BackColor2 = System.Drawing.Color.White
        Me.grdRecordToRemove.Appearance.Empty.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.ExpandButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.grdRecordToRemove.Appearance.ExpandButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.grdRecordToRemove.Appearance.ExpandButton.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.ExpandButton.Options.UseBorderColor = True
        Me.grdRecordToRemove.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        Me.grdRecordToRemove.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        Me.grdRecordToRemove.Appearance.FocusedCell.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.FocusedCell.Options.UseForeColor = True
        Me.grdRecordToRemove.Appearance.FocusedRecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.grdRecordToRemove.Appearance.FocusedRecord.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.grdRecordToRemove.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Black
        Me.grdRecordToRemove.Appearance.FocusedRow.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.FocusedRow.Options.UseForeColor = True
        Me.grdRecordToRemove.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.grdRecordToRemove.Appearance.HideSelectionRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.grdRecordToRemove.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(124, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.grdRecordToRemove.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.HideSelectionRow.Options.UseBorderColor = True
        Me.grdRecordToRemove.Appearance.HideSelectionRow.Options.UseForeColor = True
        Me.grdRecordToRemove.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.grdRecordToRemove.Appearance.HorzLine.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.RecordValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.grdRecordToRemove.Appearance.RecordValue.BorderColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.grdRecordToRemove.Appearance.RecordValue.ForeColor = System.Drawing.Color.Black
        Me.grdRecordToRemove.Appearance.RecordValue.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.RecordValue.Options.UseBorderColor = True
        Me.grdRecordToRemove.Appearance.RecordValue.Options.UseForeColor = True
        Me.grdRecordToRemove.Appearance.RowHeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.grdRecordToRemove.Appearance.RowHeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.grdRecordToRemove.Appearance.RowHeaderPanel.ForeColor = System.Drawing.Color.Black
        Me.grdRecordToRemove.Appearance.RowHeaderPanel.Options.UseBackColor = True
        Me.grdRecordToRemove.Appearance.RowHeaderPanel.Options.UseBorderColor = True
        Me.grdRecordToRemove.Appearance.RowHeaderPanel.Options.UseForeColor = True
        Me.grdRecordToRemove.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.grdRecordToRemove.Appearance.VertLine.Options.UseBackColor = True
        Me.grdRecordToRemove.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.grdRecordToRemove.Location = New System.Drawing.Point(225, 38)
        Me.grdRecordToRemove.Name = "grdRecordToRemove"
        Me.grdRecordToRemove.OptionsBehavior.Editable = False
        Me.grdRecordToRemove.RecordWidth = 157
        Me.grdRecordToRemove.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.EditorRow1, Me.EditorRow2, Me.EditorRow3, Me.EditorRow4, Me.EditorRow5, Me.EditorRow6, Me.EditorRow7})
        Me.grdRecordToRemove.Size = New System.Drawing.Size(277, 137)
        Me.grdRecordToRemove.TabIndex = 5
        '
        'EditorRow1
        '
        Me.EditorRow1.Height = 16
        Me.EditorRow1.Name = "EditorRow1"
        Me.EditorRow1.Properties.Caption = "ClientID"
        Me.EditorRow1.Properties.FieldName = "ClientGUID"
        '
        'EditorRow2
        '
        Me.EditorRow2.Name = "EditorRow2"
        Me.EditorRow2.Properties.Caption = "First"
        Me.EditorRow2.Properties.FieldName = "FirstName"
        '
        'EditorRow3
        '
        Me.EditorRow3.Height = 16
        Me.EditorRow3.Name = "EditorRow3"
        Me.EditorRow3.Properties.Caption = "Last"
        Me.EditorRow3.Properties.FieldName = "LastName"
        '
        'EditorRow4
        '
        Me.EditorRow4.Name = "EditorRow4"
        Me.EditorRow4.Properties.Caption = "Record Created"
        Me.EditorRow4.Properties.FieldName = "ClientCreated"
        '
        'EditorRow5
        '
        Me.EditorRow5.Name = "EditorRow5"
        Me.EditorRow5.Properties.Caption = "Last Updated"
        Me.EditorRow5.Properties.FieldName = "ClientLastUpdated"
        '
        'EditorRow6
        '
        Me.EditorRow6.Name = "EditorRow6"
        Me.EditorRow6.Properties.Caption = "Date of Birth"
        Me.EditorRow6.Properties.FieldName = "DateOfBirth"
        '
        'EditorRow7
        '
        Me.EditorRow7.Height = 40
        Me.EditorRow7.Name = "EditorRow7"
        Me.EditorRow7.Properties.Caption = "Notes"
        Me.EditorRow7.Properties.FieldName = "Notes"
        '
        'ddRecordToRemove
        '
        Me.ddRecordToRemove.Location = New System.Drawing.Point(2, 29)
        Me.ddRecordToRemove.Name = "ddRecordToRemove"
        Me.ddRecordToRemove.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddRecordToRemove.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "ClientID", 57, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Full Name", 53, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddRecordToRemove.Properties.DataSource = Me.ClientBindingSource
        Me.ddRecordToRemove.Properties.DisplayMember = "ClientFirstLastName"
        Me.ddRecordToRemove.Properties.NullText = "<Select a Client>"
        Me.ddRecordToRemove.Properties.ShowHeader = False
        Me.ddRecordToRemove.Properties.ValueMember = "ClientGUID"
        Me.ddRecordToRemove.Size = New System.Drawing.Size(207, 20)
        Me.ddRecordToRemove.StyleController = Me.LayoutControl1
        Me.ddRecordToRemove.TabIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem3, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(516, 406)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnMerge
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(277, 380)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(110, 26)
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnCancel
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(387, 380)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(129, 26)
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(212, 380)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(65, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlGroup3, Me.LayoutControlItem4, Me.EmptySpaceItem2})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 189)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(516, 191)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.LabelControl2
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(135, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(211, 33)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = My.Resources.Resources.ok_16
        Me.LayoutControlGroup3.CustomizationFormText = "This record will be kept"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(211, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(305, 191)
        Me.LayoutControlGroup3.Text = "This record will be kept"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdRecordToKeep
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(281, 143)
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ddRecordToKeep
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 57)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(211, 134)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(516, 189)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.close_16
        Me.LayoutControlGroup2.CustomizationFormText = "This record will be removed"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(211, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(305, 189)
        Me.LayoutControlGroup2.Text = "This record will be merged and then removed"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdRecordToRemove
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(281, 141)
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 51)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(211, 138)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ddRecordToRemove
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LabelControl1
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(146, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(211, 27)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkRefreshClients
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 380)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(212, 26)
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'ClientMerger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ClientMerger"
        Me.Size = New System.Drawing.Size(516, 406)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkRefreshClients.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddRecordToKeep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRecordToKeep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRecordToRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddRecordToRemove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdRecordToRemove As DevExpress.XtraVerticalGrid.VGridControl
    Friend WithEvents ddRecordToRemove As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMerge As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddRecordToKeep As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents grdRecordToKeep As DevExpress.XtraVerticalGrid.VGridControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ClientBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EditorRow8 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow9 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow10 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow11 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow12 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow13 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow14 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents chkRefreshClients As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EditorRow7 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow6 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow5 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow4 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow3 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow2 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents EditorRow1 As DevExpress.XtraVerticalGrid.Rows.EditorRow
End Class
End Namespace

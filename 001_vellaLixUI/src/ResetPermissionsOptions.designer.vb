Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResetPermissionsOptions
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lkuRole = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.chkAllRoles = New DevExpress.XtraEditors.CheckEdit()
        Me.chkExcludeManual = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPreview = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCancel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciReset = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciAllRoles = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciExcludeManual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPreview = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciRole = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.lkuRole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllRoles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExcludeManual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPreview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAllRoles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExcludeManual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRole, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lkuRole)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnReset)
        Me.LayoutControl1.Controls.Add(Me.chkAllRoles)
        Me.LayoutControl1.Controls.Add(Me.chkExcludeManual)
        Me.LayoutControl1.Controls.Add(Me.chkPreview)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(3279, 103, 562, 500)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(398, 217)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lkuRole
        '
        Me.lkuRole.Location = New System.Drawing.Point(98, 42)
        Me.lkuRole.Name = "lkuRole"
        Me.lkuRole.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.lkuRole.Size = New System.Drawing.Size(284, 22)
        Me.lkuRole.StyleController = Me.LayoutControl1
        Me.lkuRole.TabIndex = 10
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(264, 174)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(118, 27)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(140, 174)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(118, 27)
        Me.btnReset.StyleController = Me.LayoutControl1
        Me.btnReset.TabIndex = 6
        Me.btnReset.Text = "Reset"
        '
        'chkAllRoles
        '
        Me.chkAllRoles.Location = New System.Drawing.Point(16, 16)
        Me.chkAllRoles.Name = "chkAllRoles"
        Me.chkAllRoles.Properties.Caption = "All Roles or:"
        Me.chkAllRoles.Size = New System.Drawing.Size(366, 20)
        Me.chkAllRoles.StyleController = Me.LayoutControl1
        Me.chkAllRoles.TabIndex = 7
        '
        'chkExcludeManual
        '
        Me.chkExcludeManual.Location = New System.Drawing.Point(16, 93)
        Me.chkExcludeManual.Name = "chkExcludeManual"
        Me.chkExcludeManual.Properties.Caption = "Exclude Manual"
        Me.chkExcludeManual.Size = New System.Drawing.Size(366, 20)
        Me.chkExcludeManual.StyleController = Me.LayoutControl1
        Me.chkExcludeManual.TabIndex = 8
        '
        'chkPreview
        '
        Me.chkPreview.Location = New System.Drawing.Point(16, 138)
        Me.chkPreview.Name = "chkPreview"
        Me.chkPreview.Properties.Caption = "Preview"
        Me.chkPreview.Size = New System.Drawing.Size(366, 20)
        Me.chkPreview.StyleController = Me.LayoutControl1
        Me.chkPreview.TabIndex = 9
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCancel, Me.lciReset, Me.EmptySpaceItem2, Me.lciAllRoles, Me.EmptySpaceItem5, Me.lciRole, Me.EmptySpaceItem4, Me.lciExcludeManual, Me.EmptySpaceItem3, Me.lciPreview})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 4
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(398, 217)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciCancel
        '
        Me.lciCancel.Control = Me.btnClose
        Me.lciCancel.Location = New System.Drawing.Point(248, 158)
        Me.lciCancel.Name = "lciCancel"
        Me.lciCancel.Size = New System.Drawing.Size(124, 33)
        Me.lciCancel.TextSize = New System.Drawing.Size(0, 0)
        Me.lciCancel.TextVisible = False
        '
        'lciReset
        '
        Me.lciReset.Control = Me.btnReset
        Me.lciReset.Location = New System.Drawing.Point(124, 158)
        Me.lciReset.Name = "lciReset"
        Me.lciReset.Size = New System.Drawing.Size(124, 33)
        Me.lciReset.TextSize = New System.Drawing.Size(0, 0)
        Me.lciReset.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 158)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(124, 33)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciAllRoles
        '
        Me.lciAllRoles.Control = Me.chkAllRoles
        Me.lciAllRoles.Location = New System.Drawing.Point(0, 0)
        Me.lciAllRoles.Name = "lciAllRoles"
        Me.lciAllRoles.Size = New System.Drawing.Size(372, 26)
        Me.lciAllRoles.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAllRoles.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 148)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(372, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 103)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(372, 19)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciExcludeManual
        '
        Me.lciExcludeManual.Control = Me.chkExcludeManual
        Me.lciExcludeManual.Location = New System.Drawing.Point(0, 77)
        Me.lciExcludeManual.Name = "lciExcludeManual"
        Me.lciExcludeManual.Size = New System.Drawing.Size(372, 26)
        Me.lciExcludeManual.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExcludeManual.TextVisible = False
        '
        'lciPreview
        '
        Me.lciPreview.Control = Me.chkPreview
        Me.lciPreview.Location = New System.Drawing.Point(0, 122)
        Me.lciPreview.Name = "lciPreview"
        Me.lciPreview.Size = New System.Drawing.Size(372, 26)
        Me.lciPreview.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPreview.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 54)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(372, 23)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciRole
        '
        Me.lciRole.Control = Me.lkuRole
        Me.lciRole.Location = New System.Drawing.Point(0, 26)
        Me.lciRole.Name = "lciRole"
        Me.lciRole.Size = New System.Drawing.Size(372, 28)
        Me.lciRole.Text = "Selected Role"
        Me.lciRole.TextSize = New System.Drawing.Size(78, 16)
        '
        'ResetPermissionsOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 217)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ResetPermissionsOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reset Permissions Options"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.lkuRole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllRoles.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExcludeManual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPreview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAllRoles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciExcludeManual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRole, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAllRoles As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciCancel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciReset As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciAllRoles As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkExcludeManual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPreview As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciExcludeManual As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPreview As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lkuRole As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciRole As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace

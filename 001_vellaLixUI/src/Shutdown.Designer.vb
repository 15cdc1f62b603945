Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Shutdown
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkShutdownAfterBackup = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBackupDocs = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDoNotPromptOnShutdown = New DevExpress.XtraEditors.CheckEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnYes = New DevExpress.XtraEditors.SimpleButton()
        Me.lblQuestion = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LastbackupLabel = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkShutdownAfterBackup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBackupDocs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDoNotPromptOnShutdown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastbackupLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkShutdownAfterBackup)
        Me.LayoutControl1.Controls.Add(Me.chkBackupDocs)
        Me.LayoutControl1.Controls.Add(Me.chkDoNotPromptOnShutdown)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnNo)
        Me.LayoutControl1.Controls.Add(Me.btnYes)
        Me.LayoutControl1.Controls.Add(Me.lblQuestion)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(424, 183)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkShutdownAfterBackup
        '
        Me.chkShutdownAfterBackup.Location = New System.Drawing.Point(12, 80)
        Me.chkShutdownAfterBackup.Name = "chkShutdownAfterBackup"
        Me.chkShutdownAfterBackup.Properties.Caption = "Shutdown the computer after backup"
        Me.chkShutdownAfterBackup.Size = New System.Drawing.Size(400, 19)
        Me.chkShutdownAfterBackup.StyleController = Me.LayoutControl1
        Me.chkShutdownAfterBackup.TabIndex = 12
        Me.chkShutdownAfterBackup.ToolTip = "Power-off the computer after the backup has completed."
        Me.chkShutdownAfterBackup.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkBackupDocs
        '
        Me.chkBackupDocs.Location = New System.Drawing.Point(12, 57)
        Me.chkBackupDocs.Name = "chkBackupDocs"
        Me.chkBackupDocs.Properties.Caption = "Include Documents and Settings in Backup"
        Me.chkBackupDocs.Size = New System.Drawing.Size(400, 19)
        Me.chkBackupDocs.StyleController = Me.LayoutControl1
        Me.chkBackupDocs.TabIndex = 11
        Me.chkBackupDocs.ToolTip = "This can take considerable time depending upon the quantity of documents you have" &
    "."
        Me.chkBackupDocs.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkDoNotPromptOnShutdown
        '
        Me.chkDoNotPromptOnShutdown.Location = New System.Drawing.Point(12, 34)
        Me.chkDoNotPromptOnShutdown.Name = "chkDoNotPromptOnShutdown"
        Me.chkDoNotPromptOnShutdown.Properties.Caption = "Don't ask me this again."
        Me.chkDoNotPromptOnShutdown.Size = New System.Drawing.Size(400, 19)
        Me.chkDoNotPromptOnShutdown.StyleController = Me.LayoutControl1
        Me.chkDoNotPromptOnShutdown.TabIndex = 10
        Me.chkDoNotPromptOnShutdown.ToolTip = "Can be re-enabled in Options > Database Backup"
        Me.chkDoNotPromptOnShutdown.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(294, 149)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(118, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel close."
        '
        'btnNo
        '
        Me.btnNo.Location = New System.Drawing.Point(152, 149)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(138, 22)
        Me.btnNo.StyleController = Me.LayoutControl1
        Me.btnNo.TabIndex = 8
        Me.btnNo.Text = "No thanks, just close."
        '
        'btnYes
        '
        Me.btnYes.Location = New System.Drawing.Point(12, 149)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(136, 22)
        Me.btnYes.StyleController = Me.LayoutControl1
        Me.btnYes.TabIndex = 7
        Me.btnYes.Text = "Yes"
        '
        'lblQuestion
        '
        Me.lblQuestion.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuestion.Location = New System.Drawing.Point(135, 12)
        Me.lblQuestion.Name = "lblQuestion"
        Me.lblQuestion.Size = New System.Drawing.Size(153, 18)
        Me.lblQuestion.StyleController = Me.LayoutControl1
        Me.lblQuestion.TabIndex = 6
        Me.lblQuestion.Text = "Backup your database?"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LastbackupLabel})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(424, 183)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblQuestion
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem3.CustomizationFormText = "Sync and/or Backup your database?"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(404, 22)
        Me.LayoutControlItem3.Text = "Sync and/or Backup your database?"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnYes
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 137)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(140, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnNo
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(140, 137)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(142, 26)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 108)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(404, 29)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnCancel
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(282, 137)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(122, 26)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkDoNotPromptOnShutdown
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 22)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(404, 23)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkBackupDocs
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 45)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(404, 23)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkShutdownAfterBackup
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(404, 23)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LastbackupLabel
        '
        Me.LastbackupLabel.AllowHotTrack = False
        Me.LastbackupLabel.CustomizationFormText = " "
        Me.LastbackupLabel.Location = New System.Drawing.Point(0, 91)
        Me.LastbackupLabel.Name = "LastbackupLabel"
        Me.LastbackupLabel.Size = New System.Drawing.Size(404, 17)
        Me.LastbackupLabel.Text = " "
        Me.LastbackupLabel.TextSize = New System.Drawing.Size(3, 13)
        '
        'Shutdown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 183)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Shutdown"
        Me.Text = "Shutdown"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkShutdownAfterBackup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBackupDocs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDoNotPromptOnShutdown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastbackupLabel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnNo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnYes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblQuestion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkDoNotPromptOnShutdown As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LastbackupLabel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents chkShutdownAfterBackup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBackupDocs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace

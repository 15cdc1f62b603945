Namespace vellaLix.UI
Partial Class Options_System
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub InitializeComponent()
        Me.grpHI = New DevExpress.XtraEditors.GroupControl()
        Me.btnReindex = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.grpBPAlliedSettings = New DevExpress.XtraEditors.GroupControl()
        Me.btnOpenBPAlliedSettings = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLowGraphicsMode = New DevExpress.XtraEditors.CheckEdit()
        Me.grpLayoutsReset = New DevExpress.XtraEditors.GroupControl()
        Me.btnResetLayouts = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.grpBPAlliedSystemRequirements = New DevExpress.XtraEditors.GroupControl()
        Me.btnBPAlliedSystemRequirements = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grpHI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHI.SuspendLayout()
        CType(Me.grpBPAlliedSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBPAlliedSettings.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLowGraphicsMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLayoutsReset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLayoutsReset.SuspendLayout()
        CType(Me.grpBPAlliedSystemRequirements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBPAlliedSystemRequirements.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpHI
        '
        Me.grpHI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpHI.Controls.Add(Me.btnReindex)
        Me.grpHI.Controls.Add(Me.LabelControl3)
        Me.grpHI.Location = New System.Drawing.Point(11, 102)
        Me.grpHI.Name = "grpHI"
        Me.grpHI.Size = New System.Drawing.Size(506, 84)
        Me.grpHI.TabIndex = 27
        Me.grpHI.Text = "Database Maintenance"
        '
        'btnReindex
        '
        Me.btnReindex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReindex.Location = New System.Drawing.Point(366, 29)
        Me.btnReindex.Name = "btnReindex"
        Me.btnReindex.Size = New System.Drawing.Size(126, 23)
        Me.btnReindex.TabIndex = 28
        Me.btnReindex.Text = "Reindex Database"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(14, 24)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(271, 46)
        Me.LabelControl3.TabIndex = 25
        Me.LabelControl3.Text = "Reindex: This can take up to 10 minutes and should be done out of hours - requir" & _
    "es restart of Jallevio Allied to complete."
        '
        'grpBPAlliedSettings
        '
        Me.grpBPAlliedSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpBPAlliedSettings.Controls.Add(Me.btnOpenBPAlliedSettings)
        Me.grpBPAlliedSettings.Location = New System.Drawing.Point(11, 10)
        Me.grpBPAlliedSettings.Name = "grpBPAlliedSettings"
        Me.grpBPAlliedSettings.Size = New System.Drawing.Size(506, 86)
        Me.grpBPAlliedSettings.TabIndex = 31
        Me.grpBPAlliedSettings.TabStop = True
        Me.grpBPAlliedSettings.Text = "Jallevio Allied Settings"
        '
        'btnOpenBPAlliedSettings
        '
        Me.btnOpenBPAlliedSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenBPAlliedSettings.Location = New System.Drawing.Point(172, 37)
        Me.btnOpenBPAlliedSettings.Name = "btnOpenBPAlliedSettings"
        Me.btnOpenBPAlliedSettings.Size = New System.Drawing.Size(126, 23)
        Me.btnOpenBPAlliedSettings.TabIndex = 33
        Me.btnOpenBPAlliedSettings.Text = "Open Jallevio Allied Settings"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(-15, -15)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "CheckEdit1"
        Me.CheckEdit1.Size = New System.Drawing.Size(75, 20)
        Me.CheckEdit1.TabIndex = 32
        '
        'chkLowGraphicsMode
        '
        Me.chkLowGraphicsMode.Location = New System.Drawing.Point(11, 373)
        Me.chkLowGraphicsMode.Name = "chkLowGraphicsMode"
        Me.chkLowGraphicsMode.Properties.Caption = "Low Graphics Mode (Requires application restart)"
        Me.chkLowGraphicsMode.Size = New System.Drawing.Size(315, 20)
        Me.chkLowGraphicsMode.TabIndex = 33
        '
        'grpLayoutsReset
        '
        Me.grpLayoutsReset.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLayoutsReset.Controls.Add(Me.btnResetLayouts)
        Me.grpLayoutsReset.Controls.Add(Me.LabelControl1)
        Me.grpLayoutsReset.Location = New System.Drawing.Point(11, 191)
        Me.grpLayoutsReset.Name = "grpLayoutsReset"
        Me.grpLayoutsReset.Size = New System.Drawing.Size(506, 84)
        Me.grpLayoutsReset.TabIndex = 34
        Me.grpLayoutsReset.Text = "Reset Report && Screen layouts to default"
        '
        'btnResetLayouts
        '
        Me.btnResetLayouts.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResetLayouts.Location = New System.Drawing.Point(366, 29)
        Me.btnResetLayouts.Name = "btnResetLayouts"
        Me.btnResetLayouts.Size = New System.Drawing.Size(126, 23)
        Me.btnResetLayouts.TabIndex = 28
        Me.btnResetLayouts.Text = "Reset Layouts"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(14, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(271, 46)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "This action will reset Report, Toolbar and Screen layouts to their default settin" & _
    "gs (excl. Client Details Layout).    Please close all screens before continuing."
        '
        'grpBPAlliedSystemRequirements
        '
        Me.grpBPAlliedSystemRequirements.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpBPAlliedSystemRequirements.Controls.Add(Me.btnBPAlliedSystemRequirements)
        Me.grpBPAlliedSystemRequirements.Location = New System.Drawing.Point(11, 281)
        Me.grpBPAlliedSystemRequirements.Name = "grpBPAlliedSystemRequirements"
        Me.grpBPAlliedSystemRequirements.Size = New System.Drawing.Size(506, 86)
        Me.grpBPAlliedSystemRequirements.TabIndex = 35
        Me.grpBPAlliedSystemRequirements.TabStop = True
        Me.grpBPAlliedSystemRequirements.Text = "Jallevio Allied System Requirements"
        '
        'btnBPAlliedSystemRequirements
        '
        Me.btnBPAlliedSystemRequirements.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBPAlliedSystemRequirements.Location = New System.Drawing.Point(139, 37)
        Me.btnBPAlliedSystemRequirements.Name = "btnBPAlliedSystemRequirements"
        Me.btnBPAlliedSystemRequirements.Size = New System.Drawing.Size(176, 23)
        Me.btnBPAlliedSystemRequirements.TabIndex = 33
        Me.btnBPAlliedSystemRequirements.Text = "Jallevio Allied System Requirements"
        '
        'Options_System
        '
        Me.Controls.Add(Me.grpBPAlliedSystemRequirements)
        Me.Controls.Add(Me.grpLayoutsReset)
        Me.Controls.Add(Me.chkLowGraphicsMode)
        Me.Controls.Add(Me.CheckEdit1)
        Me.Controls.Add(Me.grpBPAlliedSettings)
        Me.Controls.Add(Me.grpHI)
        Me.Name = "Options_System"
        Me.Size = New System.Drawing.Size(528, 466)
        CType(Me.grpHI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHI.ResumeLayout(False)
        CType(Me.grpBPAlliedSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBPAlliedSettings.ResumeLayout(False)
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLowGraphicsMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLayoutsReset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLayoutsReset.ResumeLayout(False)
        CType(Me.grpBPAlliedSystemRequirements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBPAlliedSystemRequirements.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpHI As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnReindex As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents grpBPAlliedSettings As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLowGraphicsMode As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpLayoutsReset As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnResetLayouts As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpBPAlliedSystemRequirements As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnBPAlliedSystemRequirements As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpenBPAlliedSettings As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace

Namespace vellaLix.UI
Partial Class Options_Certificates
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub InitializeComponent()
        Me.grpHI = New DevExpress.XtraEditors.GroupControl()
        Me.btnViewHICertificate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInstallHICertificate = New DevExpress.XtraEditors.SimpleButton()
        Me.HICertificateStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.grpPCEHR = New DevExpress.XtraEditors.GroupControl()
        Me.btnViewMHRCertificate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInstallPCEHRCertificate = New DevExpress.XtraEditors.SimpleButton()
        Me.PCEHRCertificateStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.grpMBS = New DevExpress.XtraEditors.GroupControl()
        Me.lblMBSHistory = New DevExpress.XtraEditors.LabelControl()
        Me.btnMBSUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.grpMedicareClaiming = New DevExpress.XtraEditors.GroupControl()
        Me.btnViewLicense = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImportLicense = New DevExpress.XtraEditors.SimpleButton()
        Me.rgrpAccessMethod = New DevExpress.XtraEditors.RadioGroup()
        Me.btnViewMedicareCertificate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCheckMedicareCertificate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInstallMedicareOnlineCertificate = New DevExpress.XtraEditors.SimpleButton()
        Me.MedicareOnlineCertificateLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.grpReferralNet = New DevExpress.XtraEditors.GroupControl()
        Me.btnViewReferralnetCertificate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReferralNetInstall = New DevExpress.XtraEditors.SimpleButton()
        Me.ReferralNetCertificateStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.grpVelviTia = New DevExpress.XtraEditors.GroupControl()
        Me.btnViewVelviTiaCertificate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVelviTiaCertInstall = New DevExpress.XtraEditors.SimpleButton()
        Me.VelviTiaCertificateStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.MedicareOnlineLicenseLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grpHI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHI.SuspendLayout()
        CType(Me.grpPCEHR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPCEHR.SuspendLayout()
        CType(Me.grpMBS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMBS.SuspendLayout()
        CType(Me.grpMedicareClaiming, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMedicareClaiming.SuspendLayout()
        CType(Me.rgrpAccessMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpReferralNet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpReferralNet.SuspendLayout()
        CType(Me.grpVelviTia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVelviTia.SuspendLayout()
        Me.SuspendLayout()
        Me.grpHI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpHI.Controls.Add(Me.btnViewHICertificate)
        Me.grpHI.Controls.Add(Me.btnInstallHICertificate)
        Me.grpHI.Controls.Add(Me.HICertificateStatusLabel)
        Me.grpHI.Controls.Add(Me.LabelControl3)
        Me.grpHI.Enabled = False
        Me.grpHI.Location = New System.Drawing.Point(11, 160)
        Me.grpHI.Name = "grpHI"
        Me.grpHI.Size = New System.Drawing.Size(506, 86)
        Me.grpHI.TabIndex = 27
        Me.grpHI.Text = "Health Identifier Service (Not available)"
        Me.btnViewHICertificate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewHICertificate.Enabled = False
        Me.btnViewHICertificate.Location = New System.Drawing.Point(366, 57)
        Me.btnViewHICertificate.Name = "btnViewHICertificate"
        Me.btnViewHICertificate.Size = New System.Drawing.Size(126, 23)
        Me.btnViewHICertificate.TabIndex = 34
        Me.btnViewHICertificate.Text = "View Certificate"
        Me.btnInstallHICertificate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInstallHICertificate.Enabled = False
        Me.btnInstallHICertificate.Location = New System.Drawing.Point(366, 28)
        Me.btnInstallHICertificate.Name = "btnInstallHICertificate"
        Me.btnInstallHICertificate.Size = New System.Drawing.Size(126, 23)
        Me.btnInstallHICertificate.TabIndex = 28
        Me.btnInstallHICertificate.Text = "Install Certificate"
        Me.HICertificateStatusLabel.Location = New System.Drawing.Point(118, 32)
        Me.HICertificateStatusLabel.Name = "HICertificateStatusLabel"
        Me.HICertificateStatusLabel.Size = New System.Drawing.Size(48, 16)
        Me.HICertificateStatusLabel.TabIndex = 27
        Me.HICertificateStatusLabel.Text = "Installed"
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.Location = New System.Drawing.Point(11, 32)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(101, 16)
        Me.LabelControl3.TabIndex = 25
        Me.LabelControl3.Text = "Certificate status:"
        Me.grpPCEHR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpPCEHR.Controls.Add(Me.btnViewMHRCertificate)
        Me.grpPCEHR.Controls.Add(Me.btnInstallPCEHRCertificate)
        Me.grpPCEHR.Controls.Add(Me.PCEHRCertificateStatusLabel)
        Me.grpPCEHR.Controls.Add(Me.LabelControl2)
        Me.grpPCEHR.Enabled = False
        Me.grpPCEHR.Location = New System.Drawing.Point(11, 252)
        Me.grpPCEHR.Name = "grpPCEHR"
        Me.grpPCEHR.Size = New System.Drawing.Size(506, 86)
        Me.grpPCEHR.TabIndex = 29
        Me.grpPCEHR.TabStop = True
        Me.grpPCEHR.Text = "My Health Record Service (Not available)"
        Me.btnViewMHRCertificate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewMHRCertificate.Enabled = False
        Me.btnViewMHRCertificate.Location = New System.Drawing.Point(366, 57)
        Me.btnViewMHRCertificate.Name = "btnViewMHRCertificate"
        Me.btnViewMHRCertificate.Size = New System.Drawing.Size(126, 23)
        Me.btnViewMHRCertificate.TabIndex = 34
        Me.btnViewMHRCertificate.Text = "View Certificate"
        Me.btnInstallPCEHRCertificate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInstallPCEHRCertificate.Enabled = False
        Me.btnInstallPCEHRCertificate.Location = New System.Drawing.Point(366, 28)
        Me.btnInstallPCEHRCertificate.Name = "btnInstallPCEHRCertificate"
        Me.btnInstallPCEHRCertificate.Size = New System.Drawing.Size(126, 23)
        Me.btnInstallPCEHRCertificate.TabIndex = 28
        Me.btnInstallPCEHRCertificate.Text = "Install Certificate"
        Me.PCEHRCertificateStatusLabel.Location = New System.Drawing.Point(118, 32)
        Me.PCEHRCertificateStatusLabel.Name = "PCEHRCertificateStatusLabel"
        Me.PCEHRCertificateStatusLabel.Size = New System.Drawing.Size(48, 16)
        Me.PCEHRCertificateStatusLabel.TabIndex = 27
        Me.PCEHRCertificateStatusLabel.Text = "Installed"
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl2.Location = New System.Drawing.Point(11, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(101, 16)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Certificate status:"
        Me.grpMBS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMBS.Controls.Add(Me.lblMBSHistory)
        Me.grpMBS.Controls.Add(Me.btnMBSUpdate)
        Me.grpMBS.Location = New System.Drawing.Point(11, 528)
        Me.grpMBS.Name = "grpMBS"
        Me.grpMBS.Size = New System.Drawing.Size(506, 86)
        Me.grpMBS.TabIndex = 30
        Me.grpMBS.TabStop = True
        Me.grpMBS.Text = "MBS (Medical Benefits Scheme)"
        Me.lblMBSHistory.Location = New System.Drawing.Point(11, 32)
        Me.lblMBSHistory.Name = "lblMBSHistory"
        Me.lblMBSHistory.Size = New System.Drawing.Size(97, 16)
        Me.lblMBSHistory.TabIndex = 29
        Me.lblMBSHistory.Text = "No History Found"
        Me.btnMBSUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMBSUpdate.Location = New System.Drawing.Point(366, 28)
        Me.btnMBSUpdate.Name = "btnMBSUpdate"
        Me.btnMBSUpdate.Size = New System.Drawing.Size(126, 23)
        Me.btnMBSUpdate.TabIndex = 28
        Me.btnMBSUpdate.Text = "Update MBS List"
        Me.grpMedicareClaiming.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMedicareClaiming.Controls.Add(Me.LabelControl1)
        Me.grpMedicareClaiming.Controls.Add(Me.MedicareOnlineLicenseLabelControl)
        Me.grpMedicareClaiming.Controls.Add(Me.btnViewLicense)
        Me.grpMedicareClaiming.Controls.Add(Me.btnImportLicense)
        Me.grpMedicareClaiming.Controls.Add(Me.rgrpAccessMethod)
        Me.grpMedicareClaiming.Controls.Add(Me.btnViewMedicareCertificate)
        Me.grpMedicareClaiming.Controls.Add(Me.btnCheckMedicareCertificate)
        Me.grpMedicareClaiming.Controls.Add(Me.btnInstallMedicareOnlineCertificate)
        Me.grpMedicareClaiming.Controls.Add(Me.MedicareOnlineCertificateLabelControl)
        Me.grpMedicareClaiming.Controls.Add(Me.LabelControl5)
        Me.grpMedicareClaiming.Location = New System.Drawing.Point(11, 10)
        Me.grpMedicareClaiming.Name = "grpMedicareClaiming"
        Me.grpMedicareClaiming.Size = New System.Drawing.Size(506, 144)
        Me.grpMedicareClaiming.TabIndex = 31
        Me.grpMedicareClaiming.TabStop = True
        Me.grpMedicareClaiming.Text = "Medicare Online Claiming"
        Me.btnViewLicense.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewLicense.Location = New System.Drawing.Point(366, 115)
        Me.btnViewLicense.Name = "btnViewLicense"
        Me.btnViewLicense.Size = New System.Drawing.Size(126, 23)
        Me.btnViewLicense.TabIndex = 37
        Me.btnViewLicense.Text = "View License"
        Me.btnImportLicense.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportLicense.Location = New System.Drawing.Point(366, 86)
        Me.btnImportLicense.Name = "btnImportLicense"
        Me.btnImportLicense.Size = New System.Drawing.Size(126, 23)
        Me.btnImportLicense.TabIndex = 36
        Me.btnImportLicense.Text = "Import License"
        Me.rgrpAccessMethod.Location = New System.Drawing.Point(11, 28)
        Me.rgrpAccessMethod.Name = "rgrpAccessMethod"
        Me.rgrpAccessMethod.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Certificates", "Certificates"), New DevExpress.XtraEditors.Controls.RadioGroupItem("DirectAuthentication", "Direct Authentication")})
        Me.rgrpAccessMethod.Size = New System.Drawing.Size(155, 110)
        Me.rgrpAccessMethod.TabIndex = 35
        Me.btnViewMedicareCertificate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewMedicareCertificate.Location = New System.Drawing.Point(366, 57)
        Me.btnViewMedicareCertificate.Name = "btnViewMedicareCertificate"
        Me.btnViewMedicareCertificate.Size = New System.Drawing.Size(126, 23)
        Me.btnViewMedicareCertificate.TabIndex = 34
        Me.btnViewMedicareCertificate.Text = "View Certificate"
        Me.btnCheckMedicareCertificate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCheckMedicareCertificate.Location = New System.Drawing.Point(190, 57)
        Me.btnCheckMedicareCertificate.Name = "btnCheckMedicareCertificate"
        Me.btnCheckMedicareCertificate.Size = New System.Drawing.Size(126, 23)
        Me.btnCheckMedicareCertificate.TabIndex = 34
        Me.btnCheckMedicareCertificate.Text = "Check Certificate"
        Me.btnInstallMedicareOnlineCertificate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInstallMedicareOnlineCertificate.Location = New System.Drawing.Point(366, 28)
        Me.btnInstallMedicareOnlineCertificate.Name = "btnInstallMedicareOnlineCertificate"
        Me.btnInstallMedicareOnlineCertificate.Size = New System.Drawing.Size(126, 23)
        Me.btnInstallMedicareOnlineCertificate.TabIndex = 33
        Me.btnInstallMedicareOnlineCertificate.Text = "Install Certificate"
        Me.MedicareOnlineCertificateLabelControl.Location = New System.Drawing.Point(297, 32)
        Me.MedicareOnlineCertificateLabelControl.Name = "MedicareOnlineCertificateLabelControl"
        Me.MedicareOnlineCertificateLabelControl.Size = New System.Drawing.Size(48, 16)
        Me.MedicareOnlineCertificateLabelControl.TabIndex = 32
        Me.MedicareOnlineCertificateLabelControl.Text = "Installed"
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl5.Location = New System.Drawing.Point(190, 32)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(101, 16)
        Me.LabelControl5.TabIndex = 31
        Me.LabelControl5.Text = "Certificate status:"
        Me.grpReferralNet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpReferralNet.Controls.Add(Me.btnViewReferralnetCertificate)
        Me.grpReferralNet.Controls.Add(Me.btnReferralNetInstall)
        Me.grpReferralNet.Controls.Add(Me.ReferralNetCertificateStatusLabel)
        Me.grpReferralNet.Controls.Add(Me.LabelControl4)
        Me.grpReferralNet.Location = New System.Drawing.Point(11, 344)
        Me.grpReferralNet.Name = "grpReferralNet"
        Me.grpReferralNet.Size = New System.Drawing.Size(506, 86)
        Me.grpReferralNet.TabIndex = 29
        Me.grpReferralNet.TabStop = True
        Me.grpReferralNet.Text = "ReferralNet Secure Messaging"
        Me.btnViewReferralnetCertificate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewReferralnetCertificate.Location = New System.Drawing.Point(366, 57)
        Me.btnViewReferralnetCertificate.Name = "btnViewReferralnetCertificate"
        Me.btnViewReferralnetCertificate.Size = New System.Drawing.Size(126, 23)
        Me.btnViewReferralnetCertificate.TabIndex = 34
        Me.btnViewReferralnetCertificate.Text = "View Certificate"
        Me.btnReferralNetInstall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReferralNetInstall.Location = New System.Drawing.Point(366, 28)
        Me.btnReferralNetInstall.Name = "btnReferralNetInstall"
        Me.btnReferralNetInstall.Size = New System.Drawing.Size(126, 23)
        Me.btnReferralNetInstall.TabIndex = 28
        Me.btnReferralNetInstall.Text = "Install Certificate"
        Me.ReferralNetCertificateStatusLabel.Location = New System.Drawing.Point(118, 32)
        Me.ReferralNetCertificateStatusLabel.Name = "ReferralNetCertificateStatusLabel"
        Me.ReferralNetCertificateStatusLabel.Size = New System.Drawing.Size(48, 16)
        Me.ReferralNetCertificateStatusLabel.TabIndex = 27
        Me.ReferralNetCertificateStatusLabel.Text = "Installed"
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl4.Location = New System.Drawing.Point(11, 32)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(101, 16)
        Me.LabelControl4.TabIndex = 25
        Me.LabelControl4.Text = "Certificate status:"
        Me.grpVelviTia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpVelviTia.Controls.Add(Me.btnViewVelviTiaCertificate)
        Me.grpVelviTia.Controls.Add(Me.btnVelviTiaCertInstall)
        Me.grpVelviTia.Controls.Add(Me.VelviTiaCertificateStatusLabel)
        Me.grpVelviTia.Controls.Add(Me.LabelControl6)
        Me.grpVelviTia.Location = New System.Drawing.Point(11, 436)
        Me.grpVelviTia.Name = "grpVelviTia"
        Me.grpVelviTia.Size = New System.Drawing.Size(506, 86)
        Me.grpVelviTia.TabIndex = 32
        Me.grpVelviTia.TabStop = True
        Me.grpVelviTia.Text = "VelviTia Secure Messaging (**Only required for Fully Hosted Customers)"
        Me.btnViewVelviTiaCertificate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewVelviTiaCertificate.Location = New System.Drawing.Point(366, 57)
        Me.btnViewVelviTiaCertificate.Name = "btnViewVelviTiaCertificate"
        Me.btnViewVelviTiaCertificate.Size = New System.Drawing.Size(126, 23)
        Me.btnViewVelviTiaCertificate.TabIndex = 34
        Me.btnViewVelviTiaCertificate.Text = "View Certificate"
        Me.btnVelviTiaCertInstall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVelviTiaCertInstall.Location = New System.Drawing.Point(366, 28)
        Me.btnVelviTiaCertInstall.Name = "btnVelviTiaCertInstall"
        Me.btnVelviTiaCertInstall.Size = New System.Drawing.Size(126, 23)
        Me.btnVelviTiaCertInstall.TabIndex = 28
        Me.btnVelviTiaCertInstall.Text = "Install Certificate"
        Me.VelviTiaCertificateStatusLabel.Location = New System.Drawing.Point(118, 32)
        Me.VelviTiaCertificateStatusLabel.Name = "VelviTiaCertificateStatusLabel"
        Me.VelviTiaCertificateStatusLabel.Size = New System.Drawing.Size(48, 16)
        Me.VelviTiaCertificateStatusLabel.TabIndex = 27
        Me.VelviTiaCertificateStatusLabel.Text = "Installed"
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl6.Location = New System.Drawing.Point(11, 32)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(101, 16)
        Me.LabelControl6.TabIndex = 25
        Me.LabelControl6.Text = "Certificate status:"
        Me.MedicareOnlineLicenseLabelControl.Location = New System.Drawing.Point(297, 90)
        Me.MedicareOnlineLicenseLabelControl.Name = "MedicareOnlineLicenseLabelControl"
        Me.MedicareOnlineLicenseLabelControl.Size = New System.Drawing.Size(48, 16)
        Me.MedicareOnlineLicenseLabelControl.TabIndex = 38
        Me.MedicareOnlineLicenseLabelControl.Text = "Installed"
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.Location = New System.Drawing.Point(190, 90)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl1.TabIndex = 39
        Me.LabelControl1.Text = "License status:"
        Me.Controls.Add(Me.grpVelviTia)
        Me.Controls.Add(Me.grpMedicareClaiming)
        Me.Controls.Add(Me.grpMBS)
        Me.Controls.Add(Me.grpReferralNet)
        Me.Controls.Add(Me.grpPCEHR)
        Me.Controls.Add(Me.grpHI)
        Me.Name = "Options_Certificates"
        Me.Size = New System.Drawing.Size(528, 620)
        CType(Me.grpHI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHI.ResumeLayout(False)
        Me.grpHI.PerformLayout()
        CType(Me.grpPCEHR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPCEHR.ResumeLayout(False)
        Me.grpPCEHR.PerformLayout()
        CType(Me.grpMBS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMBS.ResumeLayout(False)
        Me.grpMBS.PerformLayout()
        CType(Me.grpMedicareClaiming, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMedicareClaiming.ResumeLayout(False)
        Me.grpMedicareClaiming.PerformLayout()
        CType(Me.rgrpAccessMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpReferralNet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpReferralNet.ResumeLayout(False)
        Me.grpReferralNet.PerformLayout()
        CType(Me.grpVelviTia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVelviTia.ResumeLayout(False)
        Me.grpVelviTia.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpPCEHR As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpHI As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnInstallHICertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInstallPCEHRCertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HICertificateStatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PCEHRCertificateStatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents grpMBS As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnMBSUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpMedicareClaiming As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnInstallMedicareOnlineCertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MedicareOnlineCertificateLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCheckMedicareCertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpReferralNet As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnReferralNetInstall As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReferralNetCertificateStatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMBSHistory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpVelviTia As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnVelviTiaCertInstall As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VelviTiaCertificateStatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnViewMedicareCertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnViewHICertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnViewMHRCertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnViewReferralnetCertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnViewVelviTiaCertificate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rgrpAccessMethod As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnImportLicense As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnViewLicense As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MedicareOnlineLicenseLabelControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
End Namespace

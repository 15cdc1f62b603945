Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientExportView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientExportView))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.chkEmail = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAddresses = New DevExpress.XtraEditors.CheckEdit()
        Me.grpIncludeAddresses = New DevExpress.XtraEditors.GroupControl()
        Me.rgrpAddressesToInclude = New DevExpress.XtraEditors.RadioGroup()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.chkClientPhones = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAddresses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpIncludeAddresses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpIncludeAddresses.SuspendLayout()
        CType(Me.rgrpAddressesToInclude.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkClientPhones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.chkClientPhones)
        Me.GroupControl1.Controls.Add(Me.chkEmail)
        Me.GroupControl1.Controls.Add(Me.chkAddresses)
        Me.GroupControl1.Controls.Add(Me.grpIncludeAddresses)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(364, 229)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Report Options"
        '
        'chkEmail
        '
        Me.chkEmail.Location = New System.Drawing.Point(6, 143)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Properties.Caption = "Email Addresses"
        Me.chkEmail.Properties.RadioGroupIndex = 0
        Me.chkEmail.Size = New System.Drawing.Size(100, 19)
        Me.chkEmail.TabIndex = 3
        Me.chkEmail.TabStop = False
        '
        'chkAddresses
        '
        Me.chkAddresses.EditValue = True
        Me.chkAddresses.Location = New System.Drawing.Point(6, 33)
        Me.chkAddresses.Name = "chkAddresses"
        Me.chkAddresses.Properties.Caption = "Addresses"
        Me.chkAddresses.Properties.RadioGroupIndex = 0
        Me.chkAddresses.Size = New System.Drawing.Size(75, 19)
        Me.chkAddresses.TabIndex = 2
        '
        'grpIncludeAddresses
        '
        Me.grpIncludeAddresses.Controls.Add(Me.rgrpAddressesToInclude)
        Me.grpIncludeAddresses.Location = New System.Drawing.Point(113, 33)
        Me.grpIncludeAddresses.Name = "grpIncludeAddresses"
        Me.grpIncludeAddresses.Size = New System.Drawing.Size(141, 104)
        Me.grpIncludeAddresses.TabIndex = 1
        Me.grpIncludeAddresses.Text = "Addresses to Include"
        '
        'rgrpAddressesToInclude
        '
        Me.rgrpAddressesToInclude.EditValue = 0
        Me.rgrpAddressesToInclude.Location = New System.Drawing.Point(8, 24)
        Me.rgrpAddressesToInclude.Name = "rgrpAddressesToInclude"
        Me.rgrpAddressesToInclude.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Home Only"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Work Only")})
        Me.rgrpAddressesToInclude.Size = New System.Drawing.Size(128, 74)
        Me.rgrpAddressesToInclude.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Image = My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(300, 258)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Image = My.Resources.Resources.ok_16
        Me.btnOK.Location = New System.Drawing.Point(219, 258)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'chkClientPhones
        '
        Me.chkClientPhones.Location = New System.Drawing.Point(6, 188)
        Me.chkClientPhones.Name = "chkClientPhones"
        Me.chkClientPhones.Properties.Caption = "Phone Numbers"
        Me.chkClientPhones.Properties.RadioGroupIndex = 0
        Me.chkClientPhones.Size = New System.Drawing.Size(127, 19)
        Me.chkClientPhones.TabIndex = 4
        '
        'ClientExportView
        '
        Me.ClientSize = New System.Drawing.Size(387, 298)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupControl1)
        Me.MinimumSize = New System.Drawing.Size(392, 234)
        Me.Name = "ClientExportView"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Client Export"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.chkEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAddresses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpIncludeAddresses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpIncludeAddresses.ResumeLayout(False)
        CType(Me.rgrpAddressesToInclude.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkClientPhones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpIncludeAddresses As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rgrpAddressesToInclude As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkEmail As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAddresses As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkClientPhones As DevExpress.XtraEditors.CheckEdit

End Class
End Namespace

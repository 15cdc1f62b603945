Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordUpdateForm
    Inherits System.Windows.Forms.Form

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPwd = New DevExpress.XtraEditors.LabelControl()
        Me.txtPwd2 = New DevExpress.XtraEditors.TextEdit()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtPwd1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblPwdInfo = New DevExpress.XtraEditors.LabelControl()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtPwd2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPwd1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(242, 178)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'lblPwd
        '
        Me.lblPwd.Location = New System.Drawing.Point(43, 146)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.Size = New System.Drawing.Size(37, 13)
        Me.lblPwd.TabIndex = 4
        Me.lblPwd.Text = "Confirm"
        '
        'txtPwd2
        '
        Me.txtPwd2.Enabled = False
        Me.txtPwd2.Location = New System.Drawing.Point(139, 146)
        Me.txtPwd2.Name = "txtPwd2"
        Me.txtPwd2.Properties.PasswordChar = "*"c
        Me.txtPwd2.Size = New System.Drawing.Size(187, 20)
        Me.txtPwd2.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(My.Resources.LANVITORLogo, System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, -3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(348, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'txtPwd1
        '
        Me.txtPwd1.Location = New System.Drawing.Point(139, 114)
        Me.txtPwd1.Name = "txtPwd1"
        Me.txtPwd1.Properties.PasswordChar = "*"c
        Me.txtPwd1.Size = New System.Drawing.Size(187, 20)
        Me.txtPwd1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtPwd1, "Password must be at least 6 characters long")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(43, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "New Password"
        '
        'lblPwdInfo
        '
        Me.lblPwdInfo.Location = New System.Drawing.Point(40, 171)
        Me.lblPwdInfo.Name = "lblPwdInfo"
        Me.lblPwdInfo.Size = New System.Drawing.Size(189, 13)
        Me.lblPwdInfo.TabIndex = 8
        Me.lblPwdInfo.Text = "Password must be at least 4 characters"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Label2
        '
        Me.Label2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Appearance.Options.UseFont = True
        Me.Label2.Location = New System.Drawing.Point(40, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(283, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "You must set a new password before logging on..."
        '
        'PasswordUpdateForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.ClientSize = New System.Drawing.Size(372, 218)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblPwdInfo)
        Me.Controls.Add(Me.txtPwd1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtPwd2)
        Me.Controls.Add(Me.lblPwd)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "PasswordUpdateForm"
        Me.Text = "Change Password"
        CType(Me.txtPwd2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPwd1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblPwd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtPwd2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPwd1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPwdInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
End Class
End Namespace

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoloUsername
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
        Me.components = New System.ComponentModel.Container()
        Me.txtFirst = New DevExpress.XtraEditors.TextEdit()
        Me.txtLast = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPwd1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPwd2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblPwd = New DevExpress.XtraEditors.LabelControl()
        Me.lblPwdInfo = New DevExpress.XtraEditors.LabelControl()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtFirst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPwd1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPwd2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtFirst
        '
        Me.txtFirst.Location = New System.Drawing.Point(100, 28)
        Me.txtFirst.Name = "txtFirst"
        Me.txtFirst.Size = New System.Drawing.Size(189, 20)
        Me.txtFirst.TabIndex = 0
        '
        'txtLast
        '
        Me.txtLast.Location = New System.Drawing.Point(100, 54)
        Me.txtLast.Name = "txtLast"
        Me.txtLast.Size = New System.Drawing.Size(189, 20)
        Me.txtLast.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(7, 31)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "First Name"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(7, 57)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Last Name"
        '
        'btnNext
        '
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNext.Location = New System.Drawing.Point(244, 193)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(102, 23)
        Me.btnNext.TabIndex = 0
        Me.btnNext.Text = "&OK"
        '
        'txtPwd1
        '
        Me.txtPwd1.Location = New System.Drawing.Point(100, 27)
        Me.txtPwd1.Name = "txtPwd1"
        Me.txtPwd1.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwd1.Size = New System.Drawing.Size(189, 20)
        Me.txtPwd1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "New Password"
        '
        'txtPwd2
        '
        Me.txtPwd2.Enabled = False
        Me.txtPwd2.Location = New System.Drawing.Point(100, 53)
        Me.txtPwd2.Name = "txtPwd2"
        Me.txtPwd2.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwd2.Size = New System.Drawing.Size(189, 20)
        Me.txtPwd2.TabIndex = 1
        '
        'lblPwd
        '
        Me.lblPwd.Location = New System.Drawing.Point(4, 56)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.Size = New System.Drawing.Size(37, 13)
        Me.lblPwd.TabIndex = 10
        Me.lblPwd.Text = "Confirm"
        '
        'lblPwdInfo
        '
        Me.lblPwdInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPwdInfo.Location = New System.Drawing.Point(12, 186)
        Me.lblPwdInfo.Name = "lblPwdInfo"
        Me.lblPwdInfo.Size = New System.Drawing.Size(226, 38)
        Me.lblPwdInfo.TabIndex = 12
        Me.lblPwdInfo.Text = "Password must be at least 4 characters"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtFirst)
        Me.GroupControl1.Controls.Add(Me.txtLast)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Location = New System.Drawing.Point(108, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(319, 81)
        Me.GroupControl1.TabIndex = 13
        Me.GroupControl1.Text = "Please enter your name..."
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.txtPwd1)
        Me.GroupControl2.Controls.Add(Me.lblPwd)
        Me.GroupControl2.Controls.Add(Me.txtPwd2)
        Me.GroupControl2.Controls.Add(Me.Label1)
        Me.GroupControl2.Location = New System.Drawing.Point(108, 99)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(319, 81)
        Me.GroupControl2.TabIndex = 14
        Me.GroupControl2.Text = "Please enter a Password..."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.bpa64
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(103, 180)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(352, 193)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        '
        'SoloUsername
        '
        Me.AcceptButton = Me.btnNext
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(435, 232)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.lblPwdInfo)
        Me.Controls.Add(Me.btnNext)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SoloUsername"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Username & Password"
        Me.TopMost = True
        CType(Me.txtFirst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPwd1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPwd2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtFirst As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLast As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPwd1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPwd2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPwd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPwdInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace

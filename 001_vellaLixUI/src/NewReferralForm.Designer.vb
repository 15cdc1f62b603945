Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewReferralForm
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
        Me.lblReferrer = New DevExpress.XtraEditors.LabelControl()
        Me.lueReferrer = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblReason = New DevExpress.XtraEditors.LabelControl()
        Me.lueReason = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblReferralDate = New DevExpress.XtraEditors.LabelControl()
        Me.dteReferralDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblMonths = New DevExpress.XtraEditors.LabelControl()
        Me.speMonths = New DevExpress.XtraEditors.SpinEdit()
        Me.lblVisits = New DevExpress.XtraEditors.LabelControl()
        Me.speVisits = New DevExpress.XtraEditors.SpinEdit()
        Me.lblDetails = New DevExpress.XtraEditors.LabelControl()
        Me.txtDetails = New DevExpress.XtraEditors.MemoEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblReferrer
        '
        Me.lblReferrer.Location = New System.Drawing.Point(12, 15)
        Me.lblReferrer.Name = "lblReferrer"
        Me.lblReferrer.Size = New System.Drawing.Size(100, 13)
        Me.lblReferrer.Text = "Referrer"
        '
        'lueReferrer
        '
        Me.lueReferrer.Location = New System.Drawing.Point(120, 12)
        Me.lueReferrer.Name = "lueReferrer"
        Me.lueReferrer.Size = New System.Drawing.Size(300, 20)
        Me.lueReferrer.TabIndex = 0
        '
        'lblReason
        '
        Me.lblReason.Location = New System.Drawing.Point(12, 41)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(100, 13)
        Me.lblReason.Text = "Reason"
        '
        'lueReason
        '
        Me.lueReason.Location = New System.Drawing.Point(120, 38)
        Me.lueReason.Name = "lueReason"
        Me.lueReason.Size = New System.Drawing.Size(300, 20)
        Me.lueReason.TabIndex = 1
        '
        'lblReferralDate
        '
        Me.lblReferralDate.Location = New System.Drawing.Point(12, 67)
        Me.lblReferralDate.Name = "lblReferralDate"
        Me.lblReferralDate.Size = New System.Drawing.Size(100, 13)
        Me.lblReferralDate.Text = "Referral Date"
        '
        'dteReferralDate
        '
        Me.dteReferralDate.Location = New System.Drawing.Point(120, 64)
        Me.dteReferralDate.Name = "dteReferralDate"
        Me.dteReferralDate.Size = New System.Drawing.Size(120, 20)
        Me.dteReferralDate.TabIndex = 2
        '
        'lblMonths
        '
        Me.lblMonths.Location = New System.Drawing.Point(12, 93)
        Me.lblMonths.Name = "lblMonths"
        Me.lblMonths.Size = New System.Drawing.Size(100, 13)
        Me.lblMonths.Text = "Duration (months)"
        '
        'speMonths
        '
        Me.speMonths.Location = New System.Drawing.Point(120, 90)
        Me.speMonths.Name = "speMonths"
        Me.speMonths.Size = New System.Drawing.Size(80, 20)
        Me.speMonths.TabIndex = 3
        '
        'lblVisits
        '
        Me.lblVisits.Location = New System.Drawing.Point(12, 119)
        Me.lblVisits.Name = "lblVisits"
        Me.lblVisits.Size = New System.Drawing.Size(100, 13)
        Me.lblVisits.Text = "No. of visits"
        '
        'speVisits
        '
        Me.speVisits.Location = New System.Drawing.Point(120, 116)
        Me.speVisits.Name = "speVisits"
        Me.speVisits.Size = New System.Drawing.Size(80, 20)
        Me.speVisits.TabIndex = 4
        '
        'lblDetails
        '
        Me.lblDetails.Location = New System.Drawing.Point(12, 145)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(100, 13)
        Me.lblDetails.Text = "Details"
        '
        'txtDetails
        '
        Me.txtDetails.Location = New System.Drawing.Point(120, 142)
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.Size = New System.Drawing.Size(300, 60)
        Me.txtDetails.TabIndex = 5
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(264, 214)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(345, 214)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'NewReferralForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(432, 249)
        Me.Controls.Add(Me.lblReferrer)
        Me.Controls.Add(Me.lueReferrer)
        Me.Controls.Add(Me.lblReason)
        Me.Controls.Add(Me.lueReason)
        Me.Controls.Add(Me.lblReferralDate)
        Me.Controls.Add(Me.dteReferralDate)
        Me.Controls.Add(Me.lblMonths)
        Me.Controls.Add(Me.speMonths)
        Me.Controls.Add(Me.lblVisits)
        Me.Controls.Add(Me.speVisits)
        Me.Controls.Add(Me.lblDetails)
        Me.Controls.Add(Me.txtDetails)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewReferralForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Referral"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblReferrer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lueReferrer As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblReason As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lueReason As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblReferralDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteReferralDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblMonths As DevExpress.XtraEditors.LabelControl
    Friend WithEvents speMonths As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblVisits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents speVisits As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblDetails As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDetails As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace

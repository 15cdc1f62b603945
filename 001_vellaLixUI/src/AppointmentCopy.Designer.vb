Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentCopy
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
        Me.lblAppointment = New DevExpress.XtraEditors.LabelControl()
        Me.lblDuration = New DevExpress.XtraEditors.LabelControl()
        Me.seDuration = New DevExpress.XtraEditors.SpinEdit()
        Me.lblOccurences = New DevExpress.XtraEditors.LabelControl()
        Me.seOccurences = New DevExpress.XtraEditors.SpinEdit()
        Me.lblReferral = New DevExpress.XtraEditors.LabelControl()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.seDuration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seOccurences.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAppointment
        '
        Me.lblAppointment.Location = New System.Drawing.Point(12, 12)
        Me.lblAppointment.Name = "lblAppointment"
        Me.lblAppointment.Size = New System.Drawing.Size(270, 13)
        Me.lblAppointment.TabIndex = 0
        Me.lblAppointment.Text = ""
        '
        'lblDuration
        '
        Me.lblDuration.Location = New System.Drawing.Point(12, 42)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(140, 13)
        Me.lblDuration.TabIndex = 1
        Me.lblDuration.Text = "Repeat every (days)"
        '
        'seDuration
        '
        Me.seDuration.Location = New System.Drawing.Point(160, 39)
        Me.seDuration.Name = "seDuration"
        Me.seDuration.Size = New System.Drawing.Size(120, 20)
        Me.seDuration.TabIndex = 2
        '
        'lblOccurences
        '
        Me.lblOccurences.Location = New System.Drawing.Point(12, 70)
        Me.lblOccurences.Name = "lblOccurences"
        Me.lblOccurences.Size = New System.Drawing.Size(140, 13)
        Me.lblOccurences.TabIndex = 3
        Me.lblOccurences.Text = "Number of copies"
        '
        'seOccurences
        '
        Me.seOccurences.Location = New System.Drawing.Point(160, 67)
        Me.seOccurences.Name = "seOccurences"
        Me.seOccurences.Size = New System.Drawing.Size(120, 20)
        Me.seOccurences.TabIndex = 4
        '
        'lblReferral
        '
        Me.lblReferral.Location = New System.Drawing.Point(12, 95)
        Me.lblReferral.Name = "lblReferral"
        Me.lblReferral.Size = New System.Drawing.Size(270, 13)
        Me.lblReferral.TabIndex = 5
        Me.lblReferral.Text = ""
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(124, 117)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(205, 117)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'AppointmentCopy
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(300, 150)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblReferral)
        Me.Controls.Add(Me.seOccurences)
        Me.Controls.Add(Me.lblOccurences)
        Me.Controls.Add(Me.seDuration)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.lblAppointment)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppointmentCopy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Copy Appointment"
        CType(Me.seDuration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seOccurences.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAppointment As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seDuration As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblOccurences As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seOccurences As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblReferral As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace

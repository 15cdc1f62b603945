<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EP_3210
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
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup1.EditValue = -1
        Me.RadioGroup1.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup1.MaximumSize = New System.Drawing.Size(0, 90)
        Me.RadioGroup1.MinimumSize = New System.Drawing.Size(0, 90)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Yes, quite a lot"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Yes, sometimes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "No, not much"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "No, not at all")})
        Me.RadioGroup1.Size = New System.Drawing.Size(179, 90)
        Me.RadioGroup1.TabIndex = 0
        Me.RadioGroup1.Tag = "5,"
        '
        'EP_3210
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadioGroup1)
        Me.Name = "EP_3210"
        Me.Size = New System.Drawing.Size(179, 89)
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
End Class

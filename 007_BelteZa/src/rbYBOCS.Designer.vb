<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rbYBOCS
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
        Me.RadioGroup1.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Columns = 5
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "0 - None"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "1 - Mild"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "2 - Moderate"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "3 - Severe"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "4 - Extreme")})
        Me.RadioGroup1.Size = New System.Drawing.Size(700, 37)
        Me.RadioGroup1.TabIndex = 0
        '
        'rbYBOCS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadioGroup1)
        Me.Name = "rbYBOCS"
        Me.Size = New System.Drawing.Size(700, 37)
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rbHONOS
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
        Me.rgrpHONOS = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.rgrpHONOS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rgrpHONOS
        '
        Me.rgrpHONOS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rgrpHONOS.Location = New System.Drawing.Point(0, 0)
        Me.rgrpHONOS.Name = "rgrpHONOS"
        Me.rgrpHONOS.Properties.Columns = 5
        Me.rgrpHONOS.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "0 - No problem"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "1 - Minor problem"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "2 - Mild problem"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "3 - Moderately severe"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "4 - Severe to very severe")})
        Me.rgrpHONOS.Size = New System.Drawing.Size(700, 37)
        Me.rgrpHONOS.TabIndex = 0
        '
        'rbHONOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rgrpHONOS)
        Me.Name = "rbHONOS"
        Me.Size = New System.Drawing.Size(700, 37)
        CType(Me.rgrpHONOS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents rgrpHONOS As DevExpress.XtraEditors.RadioGroup
End Class

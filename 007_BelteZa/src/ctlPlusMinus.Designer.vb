<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPlusMinus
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
        Me.rgrpPlusMinus = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.rgrpPlusMinus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rgrpPlusMinus
        '
        Me.rgrpPlusMinus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rgrpPlusMinus.Location = New System.Drawing.Point(0, 0)
        Me.rgrpPlusMinus.Name = "rgrpPlusMinus"
        Me.rgrpPlusMinus.Properties.Columns = 2
        Me.rgrpPlusMinus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "-")})
        Me.rgrpPlusMinus.Size = New System.Drawing.Size(79, 30)
        Me.rgrpPlusMinus.TabIndex = 0
        '
        'ctlPlusMinus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rgrpPlusMinus)
        Me.Margin = New System.Windows.Forms.Padding(1)
        Me.Name = "ctlPlusMinus"
        Me.Size = New System.Drawing.Size(79, 30)
        CType(Me.rgrpPlusMinus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rgrpPlusMinus As DevExpress.XtraEditors.RadioGroup

End Class

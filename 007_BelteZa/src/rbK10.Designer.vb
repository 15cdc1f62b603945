<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rbK10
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
        Me.rgrpK10 = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.rgrpK10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rgrpK10
        '
        Me.rgrpK10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rgrpK10.Location = New System.Drawing.Point(0, 0)
        Me.rgrpK10.Name = "rgrpK10"
        Me.rgrpK10.Properties.Columns = 5
        Me.rgrpK10.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Decimal), "None of the time"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2, Decimal), "A little of the time"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3, Decimal), "Some of the time"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(4, Decimal), "Most of the time"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(5, Decimal), "All of the time")})
        Me.rgrpK10.Size = New System.Drawing.Size(567, 30)
        Me.rgrpK10.TabIndex = 0
        '
        'rbK10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rgrpK10)
        Me.Name = "rbK10"
        Me.Size = New System.Drawing.Size(567, 30)
        CType(Me.rgrpK10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents rgrpK10 As DevExpress.XtraEditors.RadioGroup
End Class

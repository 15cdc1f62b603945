<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rbYesNoUnknown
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
        Me.rgrpYesNo = New DevExpress.XtraEditors.RadioGroup
        CType(Me.rgrpYesNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rgrpYesNo
        '
        Me.rgrpYesNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rgrpYesNo.EditValue = False
        Me.rgrpYesNo.Location = New System.Drawing.Point(0, 0)
        Me.rgrpYesNo.Name = "rgrpYesNo"
        Me.rgrpYesNo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Yes", "Yes"), New DevExpress.XtraEditors.Controls.RadioGroupItem("No", "No"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Unknown", "Unknown")})
        Me.rgrpYesNo.Size = New System.Drawing.Size(254, 27)
        Me.rgrpYesNo.TabIndex = 0
        '
        'rbYesNoUnknown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rgrpYesNo)
        Me.Name = "rbYesNoUnknown"
        Me.Size = New System.Drawing.Size(254, 27)
        CType(Me.rgrpYesNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents rgrpYesNo As DevExpress.XtraEditors.RadioGroup

End Class

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rbGender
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
        Me.rgrpGender = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.rgrpGender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rgrpGender
        '
        Me.rgrpGender.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rgrpGender.EditValue = False
        Me.rgrpGender.Location = New System.Drawing.Point(0, 0)
        Me.rgrpGender.Name = "rgrpGender"
        Me.rgrpGender.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Male", "Male"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Female", "Female"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Unknown", "Unknown")})
        Me.rgrpGender.Size = New System.Drawing.Size(208, 27)
        Me.rgrpGender.TabIndex = 0
        '
        'rbGender
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rgrpGender)
        Me.Name = "rbGender"
        Me.Size = New System.Drawing.Size(208, 27)
        CType(Me.rgrpGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents rgrpGender As DevExpress.XtraEditors.RadioGroup
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctl0123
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
        Me.rgrp0123 = New DevExpress.XtraEditors.RadioGroup()
        CType(Me.rgrp0123.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rgrp0123
        '
        Me.rgrp0123.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rgrp0123.Location = New System.Drawing.Point(0, 0)
        Me.rgrp0123.Name = "rgrp0123"
        Me.rgrp0123.Properties.Columns = 4
        Me.rgrp0123.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "0"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "1"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "2"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "3")})
        Me.rgrp0123.Size = New System.Drawing.Size(150, 38)
        Me.rgrp0123.TabIndex = 0
        '
        'ctl0123
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rgrp0123)
        Me.Name = "ctl0123"
        Me.Size = New System.Drawing.Size(150, 38)
        CType(Me.rgrp0123.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rgrp0123 As DevExpress.XtraEditors.RadioGroup

End Class

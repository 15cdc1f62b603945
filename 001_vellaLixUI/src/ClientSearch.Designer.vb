Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientSearch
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
        Me.ClientSearchControlNew1 = New vellaLix.UI.ClientSearchControlNew()
        Me.SuspendLayout()
        '
        'ClientSearchControlNew1
        '
        Me.ClientSearchControlNew1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientSearchControlNew1.Location = New System.Drawing.Point(0, 0)
        Me.ClientSearchControlNew1.Name = "ClientSearchControlNew1"
        Me.ClientSearchControlNew1.Size = New System.Drawing.Size(1006, 646)
        Me.ClientSearchControlNew1.TabIndex = 0
        '
        'ClientSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 646)
        Me.Controls.Add(Me.ClientSearchControlNew1)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "ClientSearch"
        Me.ShowInTaskbar = False
        Me.Text = "Client Search"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ClientSearchControlNew1 As vellaLix.UI.ClientSearchControlNew
End Class
End Namespace

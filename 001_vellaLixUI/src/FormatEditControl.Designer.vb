Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormatEditControl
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
        Me.TextEditor = New DevExpress.XtraRichEdit.RichEditControl()
        Me.SuspendLayout()
        '
        'TextEditor
        '
        Me.TextEditor.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.TextEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextEditor.Location = New System.Drawing.Point(0, 0)
        Me.TextEditor.Name = "TextEditor"
        Me.TextEditor.Size = New System.Drawing.Size(332, 243)
        Me.TextEditor.TabIndex = 0
        '
        'FormatEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextEditor)
        Me.Name = "FormatEditControl"
        Me.Size = New System.Drawing.Size(332, 243)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextEditor As DevExpress.XtraRichEdit.RichEditControl
End Class
End Namespace

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMessageSendReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.meMessage = New DevExpress.XtraEditors.MemoEdit()
        Me.sbOK = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.meMessage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'meMessage
        '
        Me.meMessage.Location = New System.Drawing.Point(13, 12)
        Me.meMessage.Name = "meMessage"
        Me.meMessage.Properties.AllowFocused = False
        Me.meMessage.Properties.ReadOnly = True
        Me.meMessage.Size = New System.Drawing.Size(341, 319)
        Me.meMessage.TabIndex = 0
        Me.meMessage.UseOptimizedRendering = True
        '
        'sbOK
        '
        Me.sbOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.sbOK.Location = New System.Drawing.Point(133, 339)
        Me.sbOK.Name = "sbOK"
        Me.sbOK.Size = New System.Drawing.Size(116, 31)
        Me.sbOK.TabIndex = 1
        Me.sbOK.Text = "&OK"
        '
        'FormMessageSendReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 380)
        Me.Controls.Add(Me.sbOK)
        Me.Controls.Add(Me.meMessage)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMessageSendReport"
        Me.Text = "Message Sending Report"
        CType(Me.meMessage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents meMessage As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents sbOK As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace

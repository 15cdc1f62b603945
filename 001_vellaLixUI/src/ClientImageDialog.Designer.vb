Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientImageDialog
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
    Private Sub InitializeComponent()
        rgrpSource = New DevExpress.XtraEditors.RadioGroup()
        btnOK = New DevExpress.XtraEditors.SimpleButton()
        btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(rgrpSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' rgrpSource
        rgrpSource.EditValue = 0
        rgrpSource.Location = New System.Drawing.Point(12, 12)
        rgrpSource.Name = "rgrpSource"
        rgrpSource.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Acquire from Webcam"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Load from File"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Delete Image (Removes current image)")})
        rgrpSource.Size = New System.Drawing.Size(257, 107)
        rgrpSource.TabIndex = 0
        ' btnOK
        btnOK.Location = New System.Drawing.Point(90, 152)
        btnOK.Name = "btnOK"
        btnOK.Size = New System.Drawing.Size(98, 23)
        btnOK.TabIndex = 1
        btnOK.Text = "OK"
        ' btnCancel
        btnCancel.Location = New System.Drawing.Point(194, 152)
        btnCancel.Name = "btnCancel"
        btnCancel.Size = New System.Drawing.Size(75, 23)
        btnCancel.TabIndex = 2
        btnCancel.Text = "Cancel"
        ' ClientImageDialog
        ClientSize = New System.Drawing.Size(281, 187)
        Controls.Add(btnCancel)
        Controls.Add(btnOK)
        Controls.Add(rgrpSource)
        Name = "ClientImageDialog"
        SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "Select Image Source..."
        CType(rgrpSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents rgrpSource As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ATAPS_education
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
        Me.ImageComboBoxEdit1 = New DevExpress.XtraEditors.ImageComboBoxEdit()
        CType(Me.ImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageComboBoxEdit1
        '
        Me.ImageComboBoxEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImageComboBoxEdit1.Location = New System.Drawing.Point(0, 0)
        Me.ImageComboBoxEdit1.Name = "ImageComboBoxEdit1"
        Me.ImageComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Not stated", "0", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Year 9 or below", "1", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Year 10 or equivalent", "2", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Year 11 or equivalent", "3", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Year 12 or equivalent", "4", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Certificate or diploma", "5", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Bachelor degree or higher", "6", -1)})
        Me.ImageComboBoxEdit1.Size = New System.Drawing.Size(289, 20)
        Me.ImageComboBoxEdit1.TabIndex = 0
        '
        'ATAPS_education
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ImageComboBoxEdit1)
        Me.Name = "ATAPS_education"
        Me.Size = New System.Drawing.Size(289, 25)
        CType(Me.ImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ImageComboBoxEdit1 As DevExpress.XtraEditors.ImageComboBoxEdit

End Class

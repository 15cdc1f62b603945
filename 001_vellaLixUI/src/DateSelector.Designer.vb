Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateSelector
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
        Me.lblPrompt = New DevExpress.XtraEditors.LabelControl()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.dteDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblMerchantID = New DevExpress.XtraEditors.LabelControl()
        Me.ddMerchantID = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dteDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddMerchantID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPrompt
        '
        Me.lblPrompt.Location = New System.Drawing.Point(12, 12)
        Me.lblPrompt.Name = "lblPrompt"
        Me.lblPrompt.Size = New System.Drawing.Size(290, 13)
        Me.lblPrompt.TabIndex = 0
        Me.lblPrompt.Text = ""
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(12, 40)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(80, 13)
        Me.lblDate.TabIndex = 1
        Me.lblDate.Text = "Date"
        '
        'dteDate
        '
        Me.dteDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDate.Location = New System.Drawing.Point(100, 37)
        Me.dteDate.Name = "dteDate"
        Me.dteDate.Size = New System.Drawing.Size(200, 20)
        Me.dteDate.TabIndex = 2
        '
        'lblMerchantID
        '
        Me.lblMerchantID.Location = New System.Drawing.Point(12, 68)
        Me.lblMerchantID.Name = "lblMerchantID"
        Me.lblMerchantID.Size = New System.Drawing.Size(80, 13)
        Me.lblMerchantID.TabIndex = 3
        Me.lblMerchantID.Text = "Merchant ID"
        '
        'ddMerchantID
        '
        Me.ddMerchantID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddMerchantID.Location = New System.Drawing.Point(100, 65)
        Me.ddMerchantID.Name = "ddMerchantID"
        Me.ddMerchantID.Size = New System.Drawing.Size(200, 20)
        Me.ddMerchantID.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(144, 105)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(225, 105)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'DateSelector
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(320, 140)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.ddMerchantID)
        Me.Controls.Add(Me.lblMerchantID)
        Me.Controls.Add(Me.dteDate)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.lblPrompt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DateSelector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Date"
        CType(Me.dteDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddMerchantID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPrompt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblMerchantID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddMerchantID As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace

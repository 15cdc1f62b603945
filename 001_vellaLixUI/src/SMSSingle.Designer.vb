Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SMSSingle
    Inherits vellaLix.UI.BaseSmallD

    'Clean up any resources being used.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()

            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblWarning = New DevExpress.XtraEditors.LabelControl()
        Me.Label6 = New DevExpress.XtraEditors.LabelControl()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSMSCharCount = New DevExpress.XtraEditors.LabelControl()
        Me.txtCountryCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtMsg = New DevExpress.XtraEditors.MemoEdit()
        Me.chkCloseAfterSend = New DevExpress.XtraEditors.CheckEdit()
        Me.ddClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.ddMobileNumber = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ddSMSTempate = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.btnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.btnMain.SuspendLayout()
        CType(Me.pnlButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        CType(Me.txtCountryCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCloseAfterSend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddMobileNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddSMSTempate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnMain
        '
        Me.btnMain.Controls.Add(Me.ddSMSTempate)
        Me.btnMain.Controls.Add(Me.LabelControl1)
        Me.btnMain.Controls.Add(Me.ddMobileNumber)
        Me.btnMain.Controls.Add(Me.ddClient)
        Me.btnMain.Controls.Add(Me.chkCloseAfterSend)
        Me.btnMain.Controls.Add(Me.txtMsg)
        Me.btnMain.Controls.Add(Me.Label7)
        Me.btnMain.Controls.Add(Me.lblWarning)
        Me.btnMain.Controls.Add(Me.Label6)
        Me.btnMain.Controls.Add(Me.Label5)
        Me.btnMain.Controls.Add(Me.Label4)
        Me.btnMain.Controls.Add(Me.Label2)
        Me.btnMain.Controls.Add(Me.lblSMSCharCount)
        Me.btnMain.Controls.Add(Me.txtCountryCode)
        Me.btnMain.Size = New System.Drawing.Size(624, 291)
        '
        'pnlButtons
        '
        Me.pnlButtons.Location = New System.Drawing.Point(0, 262)
        '
        'btnPrint
        '
        Me.btnPrint.Text = "Print"
        Me.btnPrint.Visible = False
        '
        'btnOK
        '
        Me.btnOK.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Appearance.Options.UseBackColor = True
        Me.Label7.Location = New System.Drawing.Point(16, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Country Code (+)"
        '
        'lblWarning
        '
        Me.lblWarning.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblWarning.Appearance.Options.UseBackColor = True
        Me.lblWarning.Appearance.Options.UseFont = True
        Me.lblWarning.Appearance.Options.UseForeColor = True
        Me.lblWarning.Location = New System.Drawing.Point(120, 209)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(499, 13)
        Me.lblWarning.TabIndex = 20
        Me.lblWarning.Text = "Warning - Message is more than 160 characters and will require more than 1 SMS Credit"
        Me.lblWarning.Visible = False
        '
        'Label6
        '
        Me.Label6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Appearance.Options.UseBackColor = True
        Me.Label6.Location = New System.Drawing.Point(16, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Characters"
        '
        'Label5
        '
        Me.Label5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Appearance.Options.UseBackColor = True
        Me.Label5.Appearance.Options.UseFont = True
        Me.Label5.Location = New System.Drawing.Point(16, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Message"
        '
        'Label4
        '
        Me.Label4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Appearance.Options.UseBackColor = True
        Me.Label4.Appearance.Options.UseFont = True
        Me.Label4.Location = New System.Drawing.Point(16, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Mobile No."
        '
        'Label2
        '
        Me.Label2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Appearance.Options.UseBackColor = True
        Me.Label2.Appearance.Options.UseFont = True
        Me.Label2.Location = New System.Drawing.Point(16, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Client Name"
        '
        'lblSMSCharCount
        '
        Me.lblSMSCharCount.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblSMSCharCount.Appearance.Options.UseBackColor = True
        Me.lblSMSCharCount.Location = New System.Drawing.Point(16, 177)
        Me.lblSMSCharCount.Name = "lblSMSCharCount"
        Me.lblSMSCharCount.Size = New System.Drawing.Size(6, 13)
        Me.lblSMSCharCount.TabIndex = 18
        Me.lblSMSCharCount.Text = "1"
        '
        'txtCountryCode
        '
        Me.txtCountryCode.EditValue = ""
        Me.txtCountryCode.Enabled = False
        Me.txtCountryCode.Location = New System.Drawing.Point(120, 50)
        Me.txtCountryCode.Name = "txtCountryCode"
        Me.txtCountryCode.Properties.Mask.BeepOnError = True
        Me.txtCountryCode.Properties.Mask.EditMask = "\d*"
        Me.txtCountryCode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtCountryCode.Size = New System.Drawing.Size(48, 20)
        Me.txtCountryCode.TabIndex = 1
        '
        'txtMsg
        '
        Me.txtMsg.EditValue = ""
        Me.txtMsg.Location = New System.Drawing.Point(120, 112)
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.Size = New System.Drawing.Size(390, 88)
        Me.txtMsg.TabIndex = 3
        '
        'chkCloseAfterSend
        '
        Me.chkCloseAfterSend.EditValue = True
        Me.chkCloseAfterSend.Location = New System.Drawing.Point(314, 79)
        Me.chkCloseAfterSend.Name = "chkCloseAfterSend"
        Me.chkCloseAfterSend.Properties.Caption = "Close form after sending"
        Me.chkCloseAfterSend.Size = New System.Drawing.Size(144, 19)
        Me.chkCloseAfterSend.TabIndex = 25
        '
        'ddClient
        '
        Me.ddClient.Location = New System.Drawing.Point(120, 15)
        Me.ddClient.Name = "ddClient"
        Me.ddClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddClient.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientGUID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientFirstLastName", "Name2"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ClientLastFirstName", "Name3")})
        Me.ddClient.Properties.NullText = "<Not selected>"
        Me.ddClient.Properties.ShowHeader = False
        Me.ddClient.Size = New System.Drawing.Size(338, 20)
        Me.ddClient.TabIndex = 0
        '
        'ddMobileNumber
        '
        Me.ddMobileNumber.Location = New System.Drawing.Point(120, 78)
        Me.ddMobileNumber.Name = "ddMobileNumber"
        Me.ddMobileNumber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddMobileNumber.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ddMobileNumber.Size = New System.Drawing.Size(156, 20)
        Me.ddMobileNumber.TabIndex = 2
        '
        'ddSMSTempate
        '
        Me.ddSMSTempate.Location = New System.Drawing.Point(120, 232)
        Me.ddSMSTempate.Name = "ddSMSTempate"
        Me.ddSMSTempate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddSMSTempate.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateID", "TemplateID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateName", "Template Name", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.ddSMSTempate.Properties.NullText = "<Not selected>"
        Me.ddSMSTempate.Properties.ShowHeader = False
        Me.ddSMSTempate.Size = New System.Drawing.Size(338, 20)
        Me.ddSMSTempate.TabIndex = 26
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(16, 235)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = "SMS Template"
        '
        'SMSSingle
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(624, 316)
        Me.Name = "SMSSingle"
        CType(Me.btnMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.btnMain.ResumeLayout(False)
        Me.btnMain.PerformLayout()
        CType(Me.pnlButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        CType(Me.txtCountryCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCloseAfterSend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddMobileNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddSMSTempate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWarning As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSMSCharCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCountryCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMsg As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents chkCloseAfterSend As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ddClient As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ddMobileNumber As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ddSMSTempate As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
End Namespace

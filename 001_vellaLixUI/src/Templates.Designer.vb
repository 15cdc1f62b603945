Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Templates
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
		Me.components = New System.ComponentModel.Container()
		Dim TemplateIDLabel As DevExpress.XtraEditors.LabelControl
		Dim TemplateNameLabel As DevExpress.XtraEditors.LabelControl
		Dim ContactTypeIDLabel As DevExpress.XtraEditors.LabelControl
		Dim TemplateTextLabel As DevExpress.XtraEditors.LabelControl
		Dim Label1 As DevExpress.XtraEditors.LabelControl
		Me.DefaultTemplateLabel = New DevExpress.XtraEditors.LabelControl()
		Me.TemplatesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.TemplateIDTextBox = New System.Windows.Forms.TextBox()
		Me.TemplateNameTextEdit = New DevExpress.XtraEditors.TextEdit()
		Me.ContactTypeIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
		Me.ContactTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.TemplateTextMemoEdit = New DevExpress.XtraEditors.MemoEdit()
		Me.DefaultTemplateCheckBox = New System.Windows.Forms.CheckBox()
		Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator()
		Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
		Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
		Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
		Me.lblChrCount = New DevExpress.XtraEditors.LabelControl()
		Me.lblChr = New DevExpress.XtraEditors.LabelControl()
		Me.MessageSubjectLineTextEdit = New DevExpress.XtraEditors.TextEdit()
		Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
		Me.lstMergeFields = New DevExpress.XtraEditors.ListBoxControl()
		Me.lblSMSWarning = New DevExpress.XtraEditors.LabelControl()
		TemplateIDLabel = New DevExpress.XtraEditors.LabelControl()
		TemplateNameLabel = New DevExpress.XtraEditors.LabelControl()
		ContactTypeIDLabel = New DevExpress.XtraEditors.LabelControl()
		TemplateTextLabel = New DevExpress.XtraEditors.LabelControl()
		Label1 = New DevExpress.XtraEditors.LabelControl()
		CType(Me.TemplatesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TemplateNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ContactTypeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TemplateTextMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MessageSubjectLineTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupControl1.SuspendLayout()
		CType(Me.lstMergeFields, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TemplateIDLabel
		'
		TemplateIDLabel.Location = New System.Drawing.Point(20, 21)
		TemplateIDLabel.Name = "TemplateIDLabel"
		TemplateIDLabel.Size = New System.Drawing.Size(62, 13)
		TemplateIDLabel.TabIndex = 1
		TemplateIDLabel.Text = "Template ID:"
		'
		'TemplateNameLabel
		'
		TemplateNameLabel.Location = New System.Drawing.Point(20, 45)
		TemplateNameLabel.Name = "TemplateNameLabel"
		TemplateNameLabel.Size = New System.Drawing.Size(78, 13)
		TemplateNameLabel.TabIndex = 3
		TemplateNameLabel.Text = "Template Name:"
		'
		'ContactTypeIDLabel
		'
		ContactTypeIDLabel.Location = New System.Drawing.Point(20, 71)
		ContactTypeIDLabel.Name = "ContactTypeIDLabel"
		ContactTypeIDLabel.Size = New System.Drawing.Size(28, 13)
		ContactTypeIDLabel.TabIndex = 5
		ContactTypeIDLabel.Text = "Type:"
		'
		'TemplateTextLabel
		'
		TemplateTextLabel.Location = New System.Drawing.Point(20, 122)
		TemplateTextLabel.Name = "TemplateTextLabel"
		TemplateTextLabel.Size = New System.Drawing.Size(73, 13)
		TemplateTextLabel.TabIndex = 7
		TemplateTextLabel.Text = "Template Text:"
		'
		'Label1
		'
		Label1.Location = New System.Drawing.Point(20, 99)
		Label1.Name = "Label1"
		Label1.Size = New System.Drawing.Size(85, 13)
		Label1.TabIndex = 15
		Label1.Text = "Message Subject:"
		'
		'DefaultTemplateLabel
		'
		Me.DefaultTemplateLabel.Location = New System.Drawing.Point(308, 71)
		Me.DefaultTemplateLabel.Name = "DefaultTemplateLabel"
		Me.DefaultTemplateLabel.Size = New System.Drawing.Size(86, 13)
		Me.DefaultTemplateLabel.TabIndex = 9
		Me.DefaultTemplateLabel.Text = "Default Template:"
		'
		'TemplatesBindingSource
		'
		'
		'TemplateIDTextBox
		'
		Me.TemplateIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TemplatesBindingSource, "TemplateID", True))
		Me.TemplateIDTextBox.Enabled = False
		Me.TemplateIDTextBox.Location = New System.Drawing.Point(119, 18)
		Me.TemplateIDTextBox.Name = "TemplateIDTextBox"
		Me.TemplateIDTextBox.Size = New System.Drawing.Size(44, 21)
		Me.TemplateIDTextBox.TabIndex = 2
		'
		'TemplateNameTextEdit
		'
		Me.TemplateNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TemplatesBindingSource, "TemplateName", True))
		Me.TemplateNameTextEdit.Location = New System.Drawing.Point(119, 42)
		Me.TemplateNameTextEdit.Name = "TemplateNameTextEdit"
		Me.TemplateNameTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
		Me.TemplateNameTextEdit.Properties.MaxLength = 100
		Me.TemplateNameTextEdit.Properties.NullText = "<Name Required>"
		Me.TemplateNameTextEdit.Properties.NullValuePrompt = "<Name Required>"
		Me.TemplateNameTextEdit.Properties.NullValuePromptShowForEmptyValue = True
		Me.TemplateNameTextEdit.Size = New System.Drawing.Size(310, 20)
		Me.TemplateNameTextEdit.TabIndex = 4
		'
		'ContactTypeIDLookUpEdit
		'
		Me.ContactTypeIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TemplatesBindingSource, "ContactTypeID", True))
		Me.ContactTypeIDLookUpEdit.Enabled = False
		Me.ContactTypeIDLookUpEdit.Location = New System.Drawing.Point(119, 68)
		Me.ContactTypeIDLookUpEdit.Name = "ContactTypeIDLookUpEdit"
		Me.ContactTypeIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.ContactTypeIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ContactTypeID", "ContactTypeID", 92, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.[Far]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ContactType", "ContactType", 68, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
		Me.ContactTypeIDLookUpEdit.Properties.DataSource = Me.ContactTypesBindingSource
		Me.ContactTypeIDLookUpEdit.Properties.DisplayMember = "ContactType"
		Me.ContactTypeIDLookUpEdit.Properties.NullText = "<Type Required>"
		Me.ContactTypeIDLookUpEdit.Properties.NullValuePrompt = "<Type Required>"
		Me.ContactTypeIDLookUpEdit.Properties.NullValuePromptShowForEmptyValue = True
		Me.ContactTypeIDLookUpEdit.Properties.ShowHeader = False
		Me.ContactTypeIDLookUpEdit.Properties.ValueMember = "ContactTypeID"
		Me.ContactTypeIDLookUpEdit.Size = New System.Drawing.Size(165, 20)
		Me.ContactTypeIDLookUpEdit.TabIndex = 6
		'
		'ContactTypesBindingSource
		'
		'
		'TemplateTextMemoEdit
		'
		Me.TemplateTextMemoEdit.AllowDrop = True
		Me.TemplateTextMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TemplatesBindingSource, "TemplateText", True))
		Me.TemplateTextMemoEdit.Location = New System.Drawing.Point(119, 122)
		Me.TemplateTextMemoEdit.Name = "TemplateTextMemoEdit"
		Me.TemplateTextMemoEdit.Size = New System.Drawing.Size(447, 187)
		Me.TemplateTextMemoEdit.TabIndex = 8
		'
		'DefaultTemplateCheckBox
		'
		Me.DefaultTemplateCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("CheckState", Me.TemplatesBindingSource, "DefaultTemplate", True))
		Me.DefaultTemplateCheckBox.Location = New System.Drawing.Point(487, 66)
		Me.DefaultTemplateCheckBox.Name = "DefaultTemplateCheckBox"
		Me.DefaultTemplateCheckBox.Size = New System.Drawing.Size(24, 24)
		Me.DefaultTemplateCheckBox.TabIndex = 10
		'
		'DataNavigator1
		'
		Me.DataNavigator1.DataSource = Me.TemplatesBindingSource
		Me.DataNavigator1.Location = New System.Drawing.Point(119, 358)
		Me.DataNavigator1.Name = "DataNavigator1"
		Me.DataNavigator1.Size = New System.Drawing.Size(192, 24)
		Me.DataNavigator1.TabIndex = 11
		Me.DataNavigator1.Text = "DataNavigator1"
		'
		'btnOK
		'
		Me.btnOK.Location = New System.Drawing.Point(355, 358)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(75, 23)
		Me.btnOK.TabIndex = 12
		Me.btnOK.Text = "&OK"
		'
		'btnCancel
		'
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(436, 359)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(75, 23)
		Me.btnCancel.TabIndex = 12
		Me.btnCancel.Text = "&Cancel"
		'
		'btnApply
		'
		Me.btnApply.Location = New System.Drawing.Point(517, 359)
		Me.btnApply.Name = "btnApply"
		Me.btnApply.Size = New System.Drawing.Size(75, 23)
		Me.btnApply.TabIndex = 12
		Me.btnApply.Text = "&Apply"
		'
		'lblChrCount
		'
		Me.lblChrCount.Location = New System.Drawing.Point(87, 315)
		Me.lblChrCount.Name = "lblChrCount"
		Me.lblChrCount.Size = New System.Drawing.Size(6, 13)
		Me.lblChrCount.TabIndex = 13
		Me.lblChrCount.Text = "0"
		'
		'lblChr
		'
		Me.lblChr.Location = New System.Drawing.Point(12, 315)
		Me.lblChr.Name = "lblChr"
		Me.lblChr.Size = New System.Drawing.Size(53, 13)
		Me.lblChr.TabIndex = 14
		Me.lblChr.Text = "Characters"
		'
		'MessageSubjectLineTextEdit
		'
		Me.MessageSubjectLineTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.TemplatesBindingSource, "MessageSubjectLine", True))
		Me.MessageSubjectLineTextEdit.Location = New System.Drawing.Point(119, 96)
		Me.MessageSubjectLineTextEdit.Name = "MessageSubjectLineTextEdit"
		Me.MessageSubjectLineTextEdit.Properties.MaxLength = 200
		Me.MessageSubjectLineTextEdit.Size = New System.Drawing.Size(310, 20)
		Me.MessageSubjectLineTextEdit.TabIndex = 16
		'
		'GroupControl1
		'
		Me.GroupControl1.Controls.Add(Me.lstMergeFields)
		Me.GroupControl1.Location = New System.Drawing.Point(572, 45)
		Me.GroupControl1.Name = "GroupControl1"
		Me.GroupControl1.Size = New System.Drawing.Size(139, 264)
		Me.GroupControl1.TabIndex = 17
		Me.GroupControl1.Text = "Message Merge Fields"
		'
		'lstMergeFields
		'
		Me.lstMergeFields.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstMergeFields.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lstMergeFields.Items.AddRange(New Object() {"[ClientFullName]", "[Location]", "[DayOfWeek]", "[Date]", "[Time]", "[ClientFirstName]", "[UserFullName]", "[LocationAddress]", "[LocationSuburb]", "[LocationPhone]", "[PractitionerFullName]", "[LocationReturnEmail]"})
		Me.lstMergeFields.Location = New System.Drawing.Point(2, 20)
		Me.lstMergeFields.Name = "lstMergeFields"
		Me.lstMergeFields.Size = New System.Drawing.Size(135, 242)
		Me.lstMergeFields.TabIndex = 2
		'
		'lblSMSWarning
		'
		Me.lblSMSWarning.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.lblSMSWarning.Appearance.Options.UseBorderColor = True
		Me.lblSMSWarning.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
		Me.lblSMSWarning.Location = New System.Drawing.Point(120, 317)
		Me.lblSMSWarning.Name = "lblSMSWarning"
		Me.lblSMSWarning.Padding = New System.Windows.Forms.Padding(2)
		Me.lblSMSWarning.Size = New System.Drawing.Size(544, 34)
		Me.lblSMSWarning.TabIndex = 18
		Me.lblSMSWarning.Text = "Note that once information is merged into the template it could be longer than the" & _
    " number of characters shown." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "**SMS Messages over 160 characters are charged 2 cre" & _
    "dits."
		'
		'Templates
		'
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(717, 404)
		Me.Controls.Add(Me.lblSMSWarning)
		Me.Controls.Add(Me.GroupControl1)
		Me.Controls.Add(Label1)
		Me.Controls.Add(Me.MessageSubjectLineTextEdit)
		Me.Controls.Add(Me.lblChr)
		Me.Controls.Add(Me.lblChrCount)
		Me.Controls.Add(Me.btnApply)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.DataNavigator1)
		Me.Controls.Add(TemplateIDLabel)
		Me.Controls.Add(Me.TemplateIDTextBox)
		Me.Controls.Add(TemplateNameLabel)
		Me.Controls.Add(Me.TemplateNameTextEdit)
		Me.Controls.Add(ContactTypeIDLabel)
		Me.Controls.Add(Me.ContactTypeIDLookUpEdit)
		Me.Controls.Add(TemplateTextLabel)
		Me.Controls.Add(Me.TemplateTextMemoEdit)
		Me.Controls.Add(Me.DefaultTemplateLabel)
		Me.Controls.Add(Me.DefaultTemplateCheckBox)
		Me.Name = "Templates"
		Me.Text = "Templates"
		CType(Me.TemplatesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TemplateNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ContactTypeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ContactTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TemplateTextMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MessageSubjectLineTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupControl1.ResumeLayout(False)
		CType(Me.lstMergeFields, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents TemplatesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TemplateIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TemplateNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContactTypeIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TemplateTextMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DefaultTemplateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
	Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents ContactTypesBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents lblChrCount As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lblChr As DevExpress.XtraEditors.LabelControl
	Friend WithEvents MessageSubjectLineTextEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
	Friend WithEvents lblSMSWarning As DevExpress.XtraEditors.LabelControl
	Friend WithEvents lstMergeFields As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents DefaultTemplateLabel As DevExpress.XtraEditors.LabelControl
End Class
End Namespace

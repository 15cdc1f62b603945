Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReferrersAddressView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReferrersAddressView))
        Dim AddressLine1Label As DevExpress.XtraEditors.LabelControl
        Dim AddressLine2Label As DevExpress.XtraEditors.LabelControl
        Dim PostcodeIDLabel As DevExpress.XtraEditors.LabelControl
        Dim ReferrerPhone1Label As DevExpress.XtraEditors.LabelControl
        Dim ReferrerPhone2Label As DevExpress.XtraEditors.LabelControl
        Dim ReferrerFaxLabel As DevExpress.XtraEditors.LabelControl
        Me.AddressLine1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressLine2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostcodeIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReferrerFullNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.OKButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelBtn = New DevExpress.XtraEditors.SimpleButton()
        Me.ReferrerPhone1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerPhone2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferrerFaxTextEdit = New DevExpress.XtraEditors.TextEdit()
        AddressLine1Label = New DevExpress.XtraEditors.LabelControl()
        AddressLine2Label = New DevExpress.XtraEditors.LabelControl()
        PostcodeIDLabel = New DevExpress.XtraEditors.LabelControl()
        ReferrerPhone1Label = New DevExpress.XtraEditors.LabelControl()
        ReferrerPhone2Label = New DevExpress.XtraEditors.LabelControl()
        ReferrerFaxLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.AddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostcodeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerPhone1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerPhone2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerFaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddressLine1Label
        '
        AddressLine1Label.Location = New System.Drawing.Point(20, 51)
        AddressLine1Label.Name = "AddressLine1Label"
        AddressLine1Label.Size = New System.Drawing.Size(71, 13)
        AddressLine1Label.TabIndex = 3
        AddressLine1Label.Text = "Address Line1:"
        '
        'AddressLine2Label
        '
        AddressLine2Label.Location = New System.Drawing.Point(20, 77)
        AddressLine2Label.Name = "AddressLine2Label"
        AddressLine2Label.Size = New System.Drawing.Size(71, 13)
        AddressLine2Label.TabIndex = 5
        AddressLine2Label.Text = "Address Line2:"
        '
        'PostcodeIDLabel
        '
        PostcodeIDLabel.Location = New System.Drawing.Point(20, 103)
        PostcodeIDLabel.Name = "PostcodeIDLabel"
        PostcodeIDLabel.Size = New System.Drawing.Size(86, 13)
        PostcodeIDLabel.TabIndex = 7
        PostcodeIDLabel.Text = "Suburb/Postcode:"
        '
        'ReferrerPhone1Label
        '
        ReferrerPhone1Label.Location = New System.Drawing.Point(20, 129)
        ReferrerPhone1Label.Name = "ReferrerPhone1Label"
        ReferrerPhone1Label.Size = New System.Drawing.Size(84, 13)
        ReferrerPhone1Label.TabIndex = 12
        ReferrerPhone1Label.Text = "Referrer Phone1:"
        '
        'ReferrerPhone2Label
        '
        ReferrerPhone2Label.Location = New System.Drawing.Point(20, 155)
        ReferrerPhone2Label.Name = "ReferrerPhone2Label"
        ReferrerPhone2Label.Size = New System.Drawing.Size(84, 13)
        ReferrerPhone2Label.TabIndex = 13
        ReferrerPhone2Label.Text = "Referrer Phone2:"
        '
        'ReferrerFaxLabel
        '
        ReferrerFaxLabel.Location = New System.Drawing.Point(20, 181)
        ReferrerFaxLabel.Name = "ReferrerFaxLabel"
        ReferrerFaxLabel.Size = New System.Drawing.Size(66, 13)
        ReferrerFaxLabel.TabIndex = 14
        ReferrerFaxLabel.Text = "Referrer Fax:"
        '
        'AddressLine1TextEdit
        '
        Me.AddressLine1TextEdit.Location = New System.Drawing.Point(123, 48)
        Me.AddressLine1TextEdit.Name = "AddressLine1TextEdit"
        Me.AddressLine1TextEdit.Size = New System.Drawing.Size(298, 20)
        Me.AddressLine1TextEdit.TabIndex = 0
        '
        'AddressLine2TextEdit
        '
        Me.AddressLine2TextEdit.Location = New System.Drawing.Point(123, 74)
        Me.AddressLine2TextEdit.Name = "AddressLine2TextEdit"
        Me.AddressLine2TextEdit.Size = New System.Drawing.Size(298, 20)
        Me.AddressLine2TextEdit.TabIndex = 1
        '
        'PostcodeIDLookUpEdit
        '
        Me.PostcodeIDLookUpEdit.Location = New System.Drawing.Point(123, 100)
        Me.PostcodeIDLookUpEdit.Name = "PostcodeIDLookUpEdit"
        Me.PostcodeIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PostcodeIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "PostcodeID", 74, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", "Suburb", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StateID", "StateID", 43, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode", "Postcode", 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.PostcodeIDLookUpEdit.Properties.DisplayMember = "Suburb"
        Me.PostcodeIDLookUpEdit.Properties.NullText = ""
        Me.PostcodeIDLookUpEdit.Properties.ValueMember = "PostcodeGUID"
        Me.PostcodeIDLookUpEdit.Size = New System.Drawing.Size(191, 20)
        Me.PostcodeIDLookUpEdit.TabIndex = 2
        '
        'ReferrerFullNameLabel
        '
        Me.ReferrerFullNameLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ReferrerFullNameLabel.Location = New System.Drawing.Point(123, 19)
        Me.ReferrerFullNameLabel.Name = "ReferrerFullNameLabel"
        Me.ReferrerFullNameLabel.Size = New System.Drawing.Size(99, 13)
        Me.ReferrerFullNameLabel.TabIndex = 9
        Me.ReferrerFullNameLabel.Text = "ReferrerFullName"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(23, 19)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "Referrer"
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton.Location = New System.Drawing.Point(271, 213)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 23)
        Me.OKButton.TabIndex = 6
        Me.OKButton.Text = "&OK"
        '
        'CancelBtn
        '
        Me.CancelBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Location = New System.Drawing.Point(352, 213)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(75, 23)
        Me.CancelBtn.TabIndex = 7
        Me.CancelBtn.Text = "&Cancel"
        '
        'ReferrerPhone1TextEdit
        '
        Me.ReferrerPhone1TextEdit.Location = New System.Drawing.Point(123, 126)
        Me.ReferrerPhone1TextEdit.Name = "ReferrerPhone1TextEdit"
        Me.ReferrerPhone1TextEdit.Size = New System.Drawing.Size(100, 20)
        Me.ReferrerPhone1TextEdit.TabIndex = 3
        '
        'ReferrerPhone2TextEdit
        '
        Me.ReferrerPhone2TextEdit.Location = New System.Drawing.Point(123, 152)
        Me.ReferrerPhone2TextEdit.Name = "ReferrerPhone2TextEdit"
        Me.ReferrerPhone2TextEdit.Size = New System.Drawing.Size(100, 20)
        Me.ReferrerPhone2TextEdit.TabIndex = 4
        '
        'ReferrerFaxTextEdit
        '
        Me.ReferrerFaxTextEdit.Location = New System.Drawing.Point(123, 178)
        Me.ReferrerFaxTextEdit.Name = "ReferrerFaxTextEdit"
        Me.ReferrerFaxTextEdit.Size = New System.Drawing.Size(100, 20)
        Me.ReferrerFaxTextEdit.TabIndex = 5
        '
        'ReferrersAddressView
        '
        Me.AcceptButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(445, 250)
        Me.Controls.Add(ReferrerFaxLabel)
        Me.Controls.Add(Me.ReferrerFaxTextEdit)
        Me.Controls.Add(ReferrerPhone2Label)
        Me.Controls.Add(Me.ReferrerPhone2TextEdit)
        Me.Controls.Add(ReferrerPhone1Label)
        Me.Controls.Add(Me.ReferrerPhone1TextEdit)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.ReferrerFullNameLabel)
        Me.Controls.Add(AddressLine1Label)
        Me.Controls.Add(Me.AddressLine1TextEdit)
        Me.Controls.Add(AddressLine2Label)
        Me.Controls.Add(Me.AddressLine2TextEdit)
        Me.Controls.Add(PostcodeIDLabel)
        Me.Controls.Add(Me.PostcodeIDLookUpEdit)
        Me.Name = "ReferrersAddressView"
        Me.Text = "Referrer Address"
        CType(Me.AddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostcodeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerPhone1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerPhone2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerFaxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AddressLine1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressLine2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostcodeIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ReferrerFullNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OKButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReferrerPhone1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerPhone2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferrerFaxTextEdit As DevExpress.XtraEditors.TextEdit
End Class
End Namespace

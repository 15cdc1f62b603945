Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ThirdPartyAddition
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ddPreferredPaymentMethod = New DevExpress.XtraEditors.LookUpEdit()
        Me.EmailAddressTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PhoneNoTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.PostcodeIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.AddressLine2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressLine1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneNoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.LastNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ddPreferredPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneNoTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostcodeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneNoTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ddPreferredPaymentMethod)
        Me.LayoutControl1.Controls.Add(Me.EmailAddressTextEdit)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btnOK)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.PhoneNoTextEdit1)
        Me.LayoutControl1.Controls.Add(Me.PostcodeIDLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.AddressLine2TextEdit)
        Me.LayoutControl1.Controls.Add(Me.AddressLine1TextEdit)
        Me.LayoutControl1.Controls.Add(Me.PhoneNoTextEdit)
        Me.LayoutControl1.Controls.Add(Me.NotesMemoEdit)
        Me.LayoutControl1.Controls.Add(Me.LastNameTextEdit)
        Me.LayoutControl1.Controls.Add(Me.FirstNameTextEdit)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(658, 474)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ddPreferredPaymentMethod
        '
        Me.ddPreferredPaymentMethod.Location = New System.Drawing.Point(149, 66)
        Me.ddPreferredPaymentMethod.Name = "ddPreferredPaymentMethod"
        Me.ddPreferredPaymentMethod.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ddPreferredPaymentMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ddPreferredPaymentMethod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentTypeGUID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentType", "Name2")})
        Me.ddPreferredPaymentMethod.Properties.NullText = "<Not selected>"
        Me.ddPreferredPaymentMethod.Size = New System.Drawing.Size(177, 20)
        Me.ddPreferredPaymentMethod.StyleController = Me.LayoutControl1
        Me.ddPreferredPaymentMethod.TabIndex = 22
        '
        'EmailAddressTextEdit
        '
        Me.EmailAddressTextEdit.Location = New System.Drawing.Point(149, 114)
        Me.EmailAddressTextEdit.Name = "EmailAddressTextEdit"
        Me.EmailAddressTextEdit.Size = New System.Drawing.Size(238, 20)
        Me.EmailAddressTextEdit.StyleController = Me.LayoutControl1
        Me.EmailAddressTextEdit.TabIndex = 20
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(467, 440)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(179, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(295, 440)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(168, 22)
        Me.btnOK.StyleController = Me.LayoutControl1
        Me.btnOK.TabIndex = 17
        Me.btnOK.Text = "&OK"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(413, 26)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 16
        Me.LabelControl1.Text = "A Third Party can be an Organisation, a Business, the Parent or Guardian of the C" &
    "lient " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or any other entity that is billable for services rendered to the" &
    " Client."
        '
        'PhoneNoTextEdit1
        '
        Me.PhoneNoTextEdit1.Location = New System.Drawing.Point(467, 90)
        Me.PhoneNoTextEdit1.Name = "PhoneNoTextEdit1"
        Me.PhoneNoTextEdit1.Size = New System.Drawing.Size(179, 20)
        Me.PhoneNoTextEdit1.StyleController = Me.LayoutControl1
        Me.PhoneNoTextEdit1.TabIndex = 15
        '
        'PostcodeIDLookUpEdit
        '
        Me.PostcodeIDLookUpEdit.Location = New System.Drawing.Point(149, 186)
        Me.PostcodeIDLookUpEdit.Name = "PostcodeIDLookUpEdit"
        Me.PostcodeIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.PostcodeIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", "Suburb", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode_", "Postcode")})
        Me.PostcodeIDLookUpEdit.Properties.DisplayMember = "Suburb"
        Me.PostcodeIDLookUpEdit.Properties.NullText = ""
        Me.PostcodeIDLookUpEdit.Properties.ShowHeader = False
        Me.PostcodeIDLookUpEdit.Properties.ValueMember = "This"
        Me.PostcodeIDLookUpEdit.Size = New System.Drawing.Size(240, 20)
        Me.PostcodeIDLookUpEdit.StyleController = Me.LayoutControl1
        Me.PostcodeIDLookUpEdit.TabIndex = 14
        '
        'AddressLine2TextEdit
        '
        Me.AddressLine2TextEdit.Location = New System.Drawing.Point(149, 162)
        Me.AddressLine2TextEdit.Name = "AddressLine2TextEdit"
        Me.AddressLine2TextEdit.Size = New System.Drawing.Size(497, 20)
        Me.AddressLine2TextEdit.StyleController = Me.LayoutControl1
        Me.AddressLine2TextEdit.TabIndex = 13
        '
        'AddressLine1TextEdit
        '
        Me.AddressLine1TextEdit.Location = New System.Drawing.Point(149, 138)
        Me.AddressLine1TextEdit.Name = "AddressLine1TextEdit"
        Me.AddressLine1TextEdit.Size = New System.Drawing.Size(497, 20)
        Me.AddressLine1TextEdit.StyleController = Me.LayoutControl1
        Me.AddressLine1TextEdit.TabIndex = 12
        '
        'PhoneNoTextEdit
        '
        Me.PhoneNoTextEdit.Location = New System.Drawing.Point(149, 90)
        Me.PhoneNoTextEdit.Name = "PhoneNoTextEdit"
        Me.PhoneNoTextEdit.Size = New System.Drawing.Size(177, 20)
        Me.PhoneNoTextEdit.StyleController = Me.LayoutControl1
        Me.PhoneNoTextEdit.TabIndex = 11
        '
        'NotesMemoEdit
        '
        Me.NotesMemoEdit.Location = New System.Drawing.Point(149, 210)
        Me.NotesMemoEdit.Name = "NotesMemoEdit"
        Me.NotesMemoEdit.Size = New System.Drawing.Size(497, 226)
        Me.NotesMemoEdit.StyleController = Me.LayoutControl1
        Me.NotesMemoEdit.TabIndex = 9
        '
        'LastNameTextEdit
        '
        Me.LastNameTextEdit.Location = New System.Drawing.Point(467, 42)
        Me.LastNameTextEdit.Name = "LastNameTextEdit"
        Me.LastNameTextEdit.Size = New System.Drawing.Size(179, 20)
        Me.LastNameTextEdit.StyleController = Me.LayoutControl1
        Me.LastNameTextEdit.TabIndex = 6
        '
        'FirstNameTextEdit
        '
        Me.FirstNameTextEdit.Location = New System.Drawing.Point(149, 42)
        Me.FirstNameTextEdit.Name = "FirstNameTextEdit"
        Me.FirstNameTextEdit.Size = New System.Drawing.Size(177, 20)
        Me.FirstNameTextEdit.StyleController = Me.LayoutControl1
        Me.FirstNameTextEdit.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem5, Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.EmptySpaceItem2, Me.LayoutControlItem14, Me.EmptySpaceItem3, Me.LayoutControlItem13, Me.LayoutControlItem4, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(658, 474)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.FirstNameTextEdit
        Me.LayoutControlItem2.CustomizationFormText = "Organisation or First Name:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem2.Text = "Organisation or First Name:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.NotesMemoEdit
        Me.LayoutControlItem6.CustomizationFormText = "Notes:"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 198)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(638, 230)
        Me.LayoutControlItem6.Text = "Notes:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LastNameTextEdit
        Me.LayoutControlItem3.CustomizationFormText = "Last Name:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(318, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem3.Text = "Last Name or Attn:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.AddressLine1TextEdit
        Me.LayoutControlItem7.CustomizationFormText = "Address Line1:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(638, 24)
        Me.LayoutControlItem7.Text = "Address Line1:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.AddressLine2TextEdit
        Me.LayoutControlItem8.CustomizationFormText = "Address Line2:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(638, 24)
        Me.LayoutControlItem8.Text = "Address Line2:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.PostcodeIDLookUpEdit
        Me.LayoutControlItem9.CustomizationFormText = "Suburb/Postcode"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 174)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(381, 24)
        Me.LayoutControlItem9.Text = "Suburb/Postcode"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PhoneNoTextEdit
        Me.LayoutControlItem5.CustomizationFormText = "Phone No:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem5.Text = "Phone No:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.LabelControl1
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(638, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 428)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(283, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnOK
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(283, 428)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(172, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnCancel
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(455, 428)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(183, 26)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(381, 174)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(257, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.EmailAddressTextEdit
        Me.LayoutControlItem14.CustomizationFormText = "Email Address:"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(379, 24)
        Me.LayoutControlItem14.Text = "Email Address:"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(134, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(379, 102)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(259, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.ddPreferredPaymentMethod
        Me.LayoutControlItem13.CustomizationFormText = "Preferred Payment Method:"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem13.Text = "Preferred Payment Method:"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(134, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.PhoneNoTextEdit1
        Me.LayoutControlItem4.CustomizationFormText = "Fax No:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(318, 78)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem4.Text = "Fax No:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(134, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(318, 54)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(320, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'ThirdPartyAddition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(658, 474)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ThirdPartyAddition"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Third Party Biller"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ddPreferredPaymentMethod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneNoTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostcodeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressLine2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressLine1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneNoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PhoneNoTextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PostcodeIDLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AddressLine2TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressLine1TextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneNoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LastNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmailAddressTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ddPreferredPaymentMethod As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

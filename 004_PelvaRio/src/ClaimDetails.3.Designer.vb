Partial Class ClaimDetails
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClaimDetails))
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        'ReferralOverrideCode
        Me.ReferralOverrideCode.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Override Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Indicates why referral services were provided without referral from another pract" &
    "itioner."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ReferralOverrideCode.SuperTip = SuperToolTip1
        Me.ReferralOverrideCode.TabIndex = 73
        'ReferralPeriod
        Me.ReferralPeriod.Location = New System.Drawing.Point(422, 95)
        Me.ReferralPeriod.Name = "ReferralPeriod"
        Me.ReferralPeriod.Properties.MaxLength = 2
        Me.ReferralPeriod.Size = New System.Drawing.Size(143, 20)
        Me.ReferralPeriod.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Text = "Referral Period"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "The length of the referral in months. (no more than 2 char)"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ReferralPeriod.SuperTip = SuperToolTip2
        Me.ReferralPeriod.TabIndex = 72
        'ReferralDate
        Me.ReferralDate.EditValue = Nothing
        Me.ReferralDate.Location = New System.Drawing.Point(150, 71)
        Me.ReferralDate.Name = "ReferralDate"
        Me.ReferralDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferralDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferralDate.Size = New System.Drawing.Size(142, 20)
        Me.ReferralDate.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = "Referral Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "The date the referral was issued."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ReferralDate.SuperTip = SuperToolTip3
        Me.ReferralDate.TabIndex = 70
        'ProviderPayee
        Me.ProviderPayee.Location = New System.Drawing.Point(150, 71)
        Me.ProviderPayee.Name = "ProviderPayee"
        Me.ProviderPayee.Properties.MaxLength = 8
        Me.ProviderPayee.Size = New System.Drawing.Size(140, 20)
        Me.ProviderPayee.StyleController = Me.LayoutControl1
        ToolTipTitleItem4.Text = "Payee Provider Number"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "The provider number of the principal provider where the payment is to be directed" &
    " to other than the servicing provider." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BulkBill - Must not equal provider servicing" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DVA VAA Required"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ProviderPayee.SuperTip = SuperToolTip4
        Me.ProviderPayee.TabIndex = 69
        'ProviderServicing
        Me.ProviderServicing.Location = New System.Drawing.Point(150, 47)
        Me.ProviderServicing.Name = "ProviderServicing"
        Me.ProviderServicing.Properties.MaxLength = 8
        Me.ProviderServicing.Size = New System.Drawing.Size(140, 20)
        Me.ProviderServicing.StyleController = Me.LayoutControl1
        ToolTipTitleItem5.Text = "Servicing Provider"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "The provider number of the medical practitioner rendering the service(s) as alloc" &
    "ated by Medicare"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.ProviderServicing.SuperTip = SuperToolTip5
        Me.ProviderServicing.TabIndex = 68
        'PatientNameFirst
        Me.PatientNameFirst.Location = New System.Drawing.Point(422, 47)
        Me.PatientNameFirst.Name = "PatientNameFirst"
        Me.PatientNameFirst.Properties.MaxLength = 40
        Me.PatientNameFirst.Size = New System.Drawing.Size(143, 20)
        Me.PatientNameFirst.StyleController = Me.LayoutControl1
        ToolTipTitleItem6.Text = "Patient First Name"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "The patient's first given name. Where a patient has only one name, that name shou" &
    "ld appear in the [Patient Family Name] field and the word Onlyname be entered in" &
    " the Patient First Name field."
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "40 characters max." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        Me.PatientNameFirst.SuperTip = SuperToolTip6
        Me.PatientNameFirst.TabIndex = 67
        'PatientNameFamily
        Me.PatientNameFamily.Location = New System.Drawing.Point(150, 47)
        Me.PatientNameFamily.Name = "PatientNameFamily"
        Me.PatientNameFamily.Properties.MaxLength = 40
        Me.PatientNameFamily.Size = New System.Drawing.Size(142, 20)
        Me.PatientNameFamily.StyleController = Me.LayoutControl1
        ToolTipTitleItem8.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipTitleItem8.Appearance.Options.UseImage = True
        ToolTipTitleItem8.Image = CType(resources.GetObject("ToolTipTitleItem15.Image"), System.Drawing.Image)
        ToolTipTitleItem8.Text = "Patient Family Name"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "The patient's family name. As per the Medicare Card"
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "40 Char Max"
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        Me.PatientNameFamily.SuperTip = SuperToolTip7
        Me.PatientNameFamily.TabIndex = 66
        'PatientMedicareReference
        Me.PatientMedicareReference.Location = New System.Drawing.Point(422, 95)
        Me.PatientMedicareReference.Name = "PatientMedicareReference"
        Me.PatientMedicareReference.Properties.MaxLength = 1
        Me.PatientMedicareReference.Size = New System.Drawing.Size(133, 20)
        Me.PatientMedicareReference.StyleController = Me.LayoutControl1
        ToolTipTitleItem10.Text = "Medicare Reference Number"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "The patients Medicare Reference Number. This number appears to the left of the pa" &
    "tients name on their Medicare card."
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "1 character (cannnot be 0)"
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem11)
        Me.PatientMedicareReference.SuperTip = SuperToolTip8
        Me.PatientMedicareReference.TabIndex = 65
        'PatientMedicareNumber
        Me.PatientMedicareNumber.Location = New System.Drawing.Point(150, 95)
        Me.PatientMedicareNumber.Name = "PatientMedicareNumber"
        Me.PatientMedicareNumber.Properties.MaxLength = 10
        Me.PatientMedicareNumber.Size = New System.Drawing.Size(142, 20)
        Me.PatientMedicareNumber.StyleController = Me.LayoutControl1
        ToolTipTitleItem12.Text = "Medicare Number"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "The patients Medicare Card Number."
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = "10 characters max." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip9.Items.Add(ToolTipTitleItem12)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem13)
        Me.PatientMedicareNumber.SuperTip = SuperToolTip9
        Me.PatientMedicareNumber.TabIndex = 64
        'PatientGender
        Me.PatientGender.Location = New System.Drawing.Point(422, 71)
        Me.PatientGender.Name = "PatientGender"
        Me.PatientGender.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PatientGender.Properties.Items.AddRange(New Object() {"M", "F", "1", "2", "3", "9"})
        Me.PatientGender.Size = New System.Drawing.Size(143, 20)
        Me.PatientGender.StyleController = Me.LayoutControl1
        ToolTipTitleItem14.Appearance.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipTitleItem14.Appearance.Options.UseImage = True
        ToolTipTitleItem14.Image = CType(resources.GetObject("ToolTipTitleItem21.Image"), System.Drawing.Image)
        ToolTipTitleItem14.Text = "Patients Gender"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Patient's gender" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Options:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1: Male" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2: Female" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3: Indeterminate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9: Unknown or inadequately described" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "M: Male" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F: Female"
        SuperToolTip10.Items.Add(ToolTipTitleItem14)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.PatientGender.SuperTip = SuperToolTip10
        Me.PatientGender.TabIndex = 63
        'PatientDvaNumber
        Me.PatientDvaNumber.Location = New System.Drawing.Point(99, 78)
        Me.PatientDvaNumber.Name = "PatientDvaNumber"
        Me.PatientDvaNumber.Properties.MaxLength = 9
        Me.PatientDvaNumber.Size = New System.Drawing.Size(172, 20)
        Me.PatientDvaNumber.StyleController = Me.LayoutControl1
        ToolTipTitleItem15.Text = "DVA Number"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Veterans File Number as it appears on the Veteran Card."
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "9 characters max."
        SuperToolTip11.Items.Add(ToolTipTitleItem15)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem16)
        Me.PatientDvaNumber.SuperTip = SuperToolTip11
        Me.PatientDvaNumber.TabIndex = 62
        'PatientDvaDisabilityInd
        Me.PatientDvaDisabilityInd.Location = New System.Drawing.Point(36, 102)
        Me.PatientDvaDisabilityInd.Name = "PatientDvaDisabilityInd"
        Me.PatientDvaDisabilityInd.Properties.Caption = "Disability Indicator"
        Me.PatientDvaDisabilityInd.Properties.ValueChecked = "Y"
        Me.PatientDvaDisabilityInd.Properties.ValueUnchecked = "N"
        Me.PatientDvaDisabilityInd.Size = New System.Drawing.Size(168, 19)
        Me.PatientDvaDisabilityInd.StyleController = Me.LayoutControl1
        ToolTipTitleItem17.Text = "Disability Indicator"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = resources.GetString("ToolTipItem19.Text")
        SuperToolTip12.Items.Add(ToolTipTitleItem17)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.PatientDvaDisabilityInd.SuperTip = SuperToolTip12
        Me.PatientDvaDisabilityInd.TabIndex = 61
        'PatientDvaDisability
        Me.PatientDvaDisability.Enabled = False
        Me.PatientDvaDisability.Location = New System.Drawing.Point(271, 102)
        Me.PatientDvaDisability.Name = "PatientDvaDisability"
        Me.PatientDvaDisability.Size = New System.Drawing.Size(282, 20)
        Me.PatientDvaDisability.StyleController = Me.LayoutControl1
        ToolTipTitleItem18.Text = "Disability (text)"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Free text used to provide details regarding the condition being treated."
        ToolTipTitleItem19.LeftIndent = 6
        ToolTipTitleItem19.Text = "100 characters max."
        SuperToolTip13.Items.Add(ToolTipTitleItem18)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.Items.Add(ToolTipTitleItem19)
        Me.PatientDvaDisability.SuperTip = SuperToolTip13
        Me.PatientDvaDisability.TabIndex = 60
        'PatientDvaAdlTool
        Me.PatientDvaAdlTool.Location = New System.Drawing.Point(319, 203)
        Me.PatientDvaAdlTool.Name = "PatientDvaAdlTool"
        Me.PatientDvaAdlTool.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PatientDvaAdlTool.Properties.Items.AddRange(New Object() {"", "1 RUGS III", "2 KATZ", "3 ONI/INI/ACNA", "4 FIM/FAM", "5 CNMDSA", "6 Other", "7 Reserved for future use", "8 Reserved for future use", "9 Reserved for future use"})
        Me.PatientDvaAdlTool.Size = New System.Drawing.Size(222, 20)
        Me.PatientDvaAdlTool.StyleController = Me.LayoutControl1
        ToolTipTitleItem20.Text = "ADL Tool Used"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = resources.GetString("ToolTipItem21.Text")
        SuperToolTip14.Items.Add(ToolTipTitleItem20)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.PatientDvaAdlTool.SuperTip = SuperToolTip14
        Me.PatientDvaAdlTool.TabIndex = 59
        'PatientDvaAdlTransferMobilityInd
        Me.PatientDvaAdlTransferMobilityInd.Location = New System.Drawing.Point(48, 203)
        Me.PatientDvaAdlTransferMobilityInd.Name = "PatientDvaAdlTransferMobilityInd"
        Me.PatientDvaAdlTransferMobilityInd.Properties.Caption = "Transfer Mobility Indicator"
        Me.PatientDvaAdlTransferMobilityInd.Size = New System.Drawing.Size(244, 19)
        Me.PatientDvaAdlTransferMobilityInd.StyleController = Me.LayoutControl1
        ToolTipTitleItem21.Text = "Transfer Mobility Indicator"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Indicates if the veteran requires assistance for Transfer Mobility (ADL) Activiti" &
    "es of daily living."
        SuperToolTip15.Items.Add(ToolTipTitleItem21)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.PatientDvaAdlTransferMobilityInd.SuperTip = SuperToolTip15
        Me.PatientDvaAdlTransferMobilityInd.TabIndex = 58
        'PatientDvaAdlToiletingContinenceInd
        Me.PatientDvaAdlToiletingContinenceInd.Location = New System.Drawing.Point(296, 180)
        Me.PatientDvaAdlToiletingContinenceInd.Name = "PatientDvaAdlToiletingContinenceInd"
        Me.PatientDvaAdlToiletingContinenceInd.Properties.Caption = "Toileting Continence Indicator"
        Me.PatientDvaAdlToiletingContinenceInd.Size = New System.Drawing.Size(245, 19)
        Me.PatientDvaAdlToiletingContinenceInd.StyleController = Me.LayoutControl1
        ToolTipTitleItem22.Text = "Toileting Continence Indicator"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Indicates if the veteran requires assistance for Toileting (ADL) Activities of da" &
    "ily living."
        SuperToolTip16.Items.Add(ToolTipTitleItem22)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.PatientDvaAdlToiletingContinenceInd.SuperTip = SuperToolTip16
        Me.PatientDvaAdlToiletingContinenceInd.TabIndex = 57
        'PatientDvaAdlPersonalHygeineInd
        Me.PatientDvaAdlPersonalHygeineInd.Location = New System.Drawing.Point(48, 180)
        Me.PatientDvaAdlPersonalHygeineInd.Name = "PatientDvaAdlPersonalHygeineInd"
        Me.PatientDvaAdlPersonalHygeineInd.Properties.Caption = "Personal Hygeine Indicator"
        Me.PatientDvaAdlPersonalHygeineInd.Size = New System.Drawing.Size(244, 19)
        Me.PatientDvaAdlPersonalHygeineInd.StyleController = Me.LayoutControl1
        ToolTipTitleItem23.Text = "Personal Hygeine Indicator"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Indicates if the veteran requires assistance for Personal Hygiene (ADL) Activitie" &
    "s of daily living."
        SuperToolTip17.Items.Add(ToolTipTitleItem23)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.PatientDvaAdlPersonalHygeineInd.SuperTip = SuperToolTip17
        Me.PatientDvaAdlPersonalHygeineInd.TabIndex = 56
        'PatientDvaAdlEatingInd
        Me.PatientDvaAdlEatingInd.Location = New System.Drawing.Point(296, 157)
        Me.PatientDvaAdlEatingInd.Name = "PatientDvaAdlEatingInd"
        Me.PatientDvaAdlEatingInd.Properties.Caption = "Eating Indicator"
        Me.PatientDvaAdlEatingInd.Size = New System.Drawing.Size(245, 19)
        Me.PatientDvaAdlEatingInd.StyleController = Me.LayoutControl1
        ToolTipTitleItem24.Text = "Eating Indicator"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Indicates if the veteran requires assistance for Eating (ADL) Activities of daily" &
    " living."
        SuperToolTip18.Items.Add(ToolTipTitleItem24)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.PatientDvaAdlEatingInd.SuperTip = SuperToolTip18
        Me.PatientDvaAdlEatingInd.TabIndex = 55
        'PatientDvaAdlCognitiveBehavioralInd
        Me.PatientDvaAdlCognitiveBehavioralInd.Location = New System.Drawing.Point(48, 157)
        Me.PatientDvaAdlCognitiveBehavioralInd.Name = "PatientDvaAdlCognitiveBehavioralInd"
        Me.PatientDvaAdlCognitiveBehavioralInd.Properties.Caption = "Cognitive Behavioral Indicator"
        Me.PatientDvaAdlCognitiveBehavioralInd.Size = New System.Drawing.Size(244, 19)
        Me.PatientDvaAdlCognitiveBehavioralInd.StyleController = Me.LayoutControl1
        ToolTipTitleItem25.Text = "Cognitive Behavioral Indicator"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Indicates if the veteran requires Cognitive Behavioral assistance for (ADL) Activ" &
    "ities of daily living."
        SuperToolTip19.Items.Add(ToolTipTitleItem25)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.PatientDvaAdlCognitiveBehavioralInd.SuperTip = SuperToolTip19
        Me.PatientDvaAdlCognitiveBehavioralInd.TabIndex = 54
        'PatientDateOfBirth
        Me.PatientDateOfBirth.EditValue = Nothing
        Me.PatientDateOfBirth.Location = New System.Drawing.Point(150, 71)
        Me.PatientDateOfBirth.Name = "PatientDateOfBirth"
        Me.PatientDateOfBirth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PatientDateOfBirth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PatientDateOfBirth.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.PatientDateOfBirth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.PatientDateOfBirth.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.PatientDateOfBirth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.PatientDateOfBirth.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.PatientDateOfBirth.Size = New System.Drawing.Size(142, 20)
        Me.PatientDateOfBirth.StyleController = Me.LayoutControl1
        Me.PatientDateOfBirth.TabIndex = 53
        'PatientAliasFamily
        Me.PatientAliasFamily.Location = New System.Drawing.Point(422, 217)
        Me.PatientAliasFamily.Name = "PatientAliasFamily"
        Me.PatientAliasFamily.Properties.MaxLength = 40
        Me.PatientAliasFamily.Size = New System.Drawing.Size(131, 20)
        Me.PatientAliasFamily.StyleController = Me.LayoutControl1
        ToolTipTitleItem26.Text = "Alias - Family Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Patient s Family Name as known to the Provider for DVA if different to that known" &
    " by Medicare (or DVA)."
        ToolTipTitleItem27.LeftIndent = 6
        ToolTipTitleItem27.Text = "40 characters max."
        SuperToolTip20.Items.Add(ToolTipTitleItem26)
        SuperToolTip20.Items.Add(ToolTipItem20)
        SuperToolTip20.Items.Add(ToolTipTitleItem27)
        Me.PatientAliasFamily.SuperTip = SuperToolTip20
        Me.PatientAliasFamily.TabIndex = 52
        'PatientAliasFirst
        Me.PatientAliasFirst.Location = New System.Drawing.Point(162, 217)
        Me.PatientAliasFirst.Name = "PatientAliasFirst"
        Me.PatientAliasFirst.Properties.MaxLength = 40
        Me.PatientAliasFirst.Size = New System.Drawing.Size(130, 20)
        Me.PatientAliasFirst.StyleController = Me.LayoutControl1
        ToolTipTitleItem28.Text = "Alias - First Name"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Patients First Name as known to the Provider for DVA if different to that known by" &
    " Medicare (or DVA)."
        ToolTipTitleItem29.LeftIndent = 6
        ToolTipTitleItem29.Text = "40 characters max."
        SuperToolTip21.Items.Add(ToolTipTitleItem28)
        SuperToolTip21.Items.Add(ToolTipItem21)
        SuperToolTip21.Items.Add(ToolTipTitleItem29)
        Me.PatientAliasFirst.SuperTip = SuperToolTip21
        Me.PatientAliasFirst.TabIndex = 51
        'PatientAddressLocalityPostcode
        Me.PatientAddressLocalityPostcode.Location = New System.Drawing.Point(162, 150)
        Me.PatientAddressLocalityPostcode.Name = "PatientAddressLocalityPostcode"
        Me.PatientAddressLocalityPostcode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PatientAddressLocalityPostcode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "PostcodeGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", 50, "Suburb"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode_", "Postcode"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StateText", "State")})
        Me.PatientAddressLocalityPostcode.Properties.DisplayMember = "Suburb"
        Me.PatientAddressLocalityPostcode.Properties.NullText = "Not Defined"
        Me.PatientAddressLocalityPostcode.Properties.ValueMember = "PostcodeGUID"
        Me.PatientAddressLocalityPostcode.Size = New System.Drawing.Size(391, 20)
        Me.PatientAddressLocalityPostcode.StyleController = Me.LayoutControl1
        Me.PatientAddressLocalityPostcode.TabIndex = 50
        'LocationType
        Me.LocationType.Location = New System.Drawing.Point(150, 71)
        Me.LocationType.Name = "LocationType"
        Me.LocationType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LocationType.Properties.Items.AddRange(New Object() {"", "V: Home Visit", "H: Hospital", "R: Rooms", "N: Residential Care facility", "C: Community Health Centres"})
        Me.LocationType.Size = New System.Drawing.Size(220, 20)
        Me.LocationType.StyleController = Me.LayoutControl1
        ToolTipTitleItem30.Text = "Location Type"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = resources.GetString("ToolTipItem29.Text")
        ToolTipTitleItem31.LeftIndent = 6
        ToolTipTitleItem31.Text = "See Options > Locations to set Location Type for each of your locations"
        SuperToolTip22.Items.Add(ToolTipTitleItem30)
        SuperToolTip22.Items.Add(ToolTipItem22)
        SuperToolTip22.Items.Add(ToolTipTitleItem31)
        Me.LocationType.SuperTip = SuperToolTip22
        Me.LocationType.TabIndex = 49
        'LocationName
        Me.LocationName.Location = New System.Drawing.Point(150, 47)
        Me.LocationName.Name = "LocationName"
        Me.LocationName.Size = New System.Drawing.Size(415, 20)
        Me.LocationName.StyleController = Me.LayoutControl1
        ToolTipTitleItem32.Text = "Location Name"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "The name of the treatment location (Hospital, Nursing home etc)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DVA VAA Medicare " &
    "BulkBill Required when location type is H"
        SuperToolTip23.Items.Add(ToolTipTitleItem32)
        SuperToolTip23.Items.Add(ToolTipItem23)
        Me.LocationName.SuperTip = SuperToolTip23
        Me.LocationName.TabIndex = 48
        'FlagsHospitalInd
        Me.FlagsHospitalInd.Location = New System.Drawing.Point(296, 71)
        Me.FlagsHospitalInd.Name = "FlagsHospitalInd"
        Me.FlagsHospitalInd.Properties.Caption = "Hospital Indicator"
        Me.FlagsHospitalInd.Size = New System.Drawing.Size(269, 19)
        Me.FlagsHospitalInd.StyleController = Me.LayoutControl1
        ToolTipTitleItem33.Text = "Hospital Indicator"
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = "Indicates if service rendered in hospital or not. Note: if not set assumed the ser" &
    "vice was not rendered in hospital."
        SuperToolTip24.Items.Add(ToolTipTitleItem33)
        SuperToolTip24.Items.Add(ToolTipItem24)
        Me.FlagsHospitalInd.SuperTip = SuperToolTip24
        Me.FlagsHospitalInd.TabIndex = 22
        'FlagsCertifiedInd
        Me.FlagsCertifiedInd.Location = New System.Drawing.Point(422, 47)
        Me.FlagsCertifiedInd.Name = "FlagsCertifiedInd"
        Me.FlagsCertifiedInd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FlagsCertifiedInd.Properties.Items.AddRange(New Object() {"Y", "N"})
        Me.FlagsCertifiedInd.Size = New System.Drawing.Size(143, 20)
        Me.FlagsCertifiedInd.StyleController = Me.LayoutControl1
        ToolTipTitleItem34.Text = "Certified Indicator"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Indicates the provider has certified the services within the claim have been provi" &
    "ded. Must be Y to submit the claim."
        SuperToolTip25.Items.Add(ToolTipTitleItem34)
        SuperToolTip25.Items.Add(ToolTipItem25)
        Me.FlagsCertifiedInd.SuperTip = SuperToolTip25
        Me.FlagsCertifiedInd.TabIndex = 21
        'FlagsTimeOfLodgement
        Me.FlagsTimeOfLodgement.EditValue = New Date(2016, 5, 17, 0, 0, 0, 0)
        Me.FlagsTimeOfLodgement.Location = New System.Drawing.Point(422, 94)
        Me.FlagsTimeOfLodgement.Name = "FlagsTimeOfLodgement"
        Me.FlagsTimeOfLodgement.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FlagsTimeOfLodgement.Size = New System.Drawing.Size(143, 20)
        Me.FlagsTimeOfLodgement.StyleController = Me.LayoutControl1
        ToolTipTitleItem35.Text = "Time of Lodgement"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = "The time of lodgement for the claim."
        SuperToolTip26.Items.Add(ToolTipTitleItem35)
        SuperToolTip26.Items.Add(ToolTipItem26)
        Me.FlagsTimeOfLodgement.SuperTip = SuperToolTip26
        Me.FlagsTimeOfLodgement.TabIndex = 20
        'FlagsDischargeDate
        Me.FlagsDischargeDate.EditValue = Nothing
        Me.FlagsDischargeDate.Location = New System.Drawing.Point(422, 149)
        Me.FlagsDischargeDate.Name = "FlagsDischargeDate"
        Me.FlagsDischargeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FlagsDischargeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FlagsDischargeDate.Size = New System.Drawing.Size(131, 20)
        Me.FlagsDischargeDate.StyleController = Me.LayoutControl1
        ToolTipTitleItem36.Text = "Discharge Date"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = "The date the patient was discharged from hospital."
        SuperToolTip27.Items.Add(ToolTipTitleItem36)
        SuperToolTip27.Items.Add(ToolTipItem27)
        Me.FlagsDischargeDate.SuperTip = SuperToolTip27
        Me.FlagsDischargeDate.TabIndex = 19
        'FlagsAdmissionDate
        Me.FlagsAdmissionDate.EditValue = Nothing
        Me.FlagsAdmissionDate.Location = New System.Drawing.Point(162, 149)
        Me.FlagsAdmissionDate.Name = "FlagsAdmissionDate"
        Me.FlagsAdmissionDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FlagsAdmissionDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FlagsAdmissionDate.Size = New System.Drawing.Size(130, 20)
        Me.FlagsAdmissionDate.StyleController = Me.LayoutControl1
        ToolTipTitleItem37.Text = "Admission Date"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "The date the patient was admitted to hospital, nursing service"
        SuperToolTip28.Items.Add(ToolTipTitleItem37)
        SuperToolTip28.Items.Add(ToolTipItem28)
        Me.FlagsAdmissionDate.SuperTip = SuperToolTip28
        Me.FlagsAdmissionDate.TabIndex = 18
        'FlagsDateOfLodgement
        Me.FlagsDateOfLodgement.EditValue = Nothing
        Me.FlagsDateOfLodgement.Location = New System.Drawing.Point(150, 94)
        Me.FlagsDateOfLodgement.Name = "FlagsDateOfLodgement"
        Me.FlagsDateOfLodgement.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FlagsDateOfLodgement.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FlagsDateOfLodgement.Size = New System.Drawing.Size(142, 20)
        Me.FlagsDateOfLodgement.StyleController = Me.LayoutControl1
        ToolTipTitleItem38.Text = "Date of Lodgement"
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = "The date of lodgement of the claim. Note: Should be the computer system date when" &
    " the claim was created."
        SuperToolTip29.Items.Add(ToolTipTitleItem38)
        SuperToolTip29.Items.Add(ToolTipItem29)
        Me.FlagsDateOfLodgement.SuperTip = SuperToolTip29
        Me.FlagsDateOfLodgement.TabIndex = 17
        'FlagsServiceType
        Me.FlagsServiceType.Location = New System.Drawing.Point(150, 47)
        Me.FlagsServiceType.Name = "FlagsServiceType"
        Me.FlagsServiceType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FlagsServiceType.Properties.Items.AddRange(New Object() {"P: Pathology services", "S: Specialist", "O: General", "F: Community Nursing", "G: Dental", "L: Optical", "I: Speech Pathology", "J: Allied", "K: Psych"})
        Me.FlagsServiceType.Size = New System.Drawing.Size(142, 20)
        Me.FlagsServiceType.StyleController = Me.LayoutControl1
        ToolTipTitleItem39.Text = "Service Type"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = resources.GetString("ToolTipItem37.Text")
        SuperToolTip30.Items.Add(ToolTipTitleItem39)
        SuperToolTip30.Items.Add(ToolTipItem30)
        Me.FlagsServiceType.SuperTip = SuperToolTip30
        Me.FlagsServiceType.TabIndex = 16
        'FlagsAccountPaid
        Me.FlagsAccountPaid.Location = New System.Drawing.Point(24, 71)
        Me.FlagsAccountPaid.Name = "FlagsAccountPaid"
        Me.FlagsAccountPaid.Properties.Caption = "Account Paid"
        Me.FlagsAccountPaid.Size = New System.Drawing.Size(268, 19)
        Me.FlagsAccountPaid.StyleController = Me.LayoutControl1
        ToolTipTitleItem40.Text = "Account Paid"
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = "Indicates whether or not an account has been paid in full."
        SuperToolTip31.Items.Add(ToolTipTitleItem40)
        SuperToolTip31.Items.Add(ToolTipItem31)
        Me.FlagsAccountPaid.SuperTip = SuperToolTip31
        Me.FlagsAccountPaid.TabIndex = 15
        'ClaimantMedicareReferenceNo
        Me.ClaimantMedicareReferenceNo.Location = New System.Drawing.Point(415, 173)
        Me.ClaimantMedicareReferenceNo.Name = "ClaimantMedicareReferenceNo"
        Me.ClaimantMedicareReferenceNo.Properties.MaxLength = 1
        Me.ClaimantMedicareReferenceNo.Size = New System.Drawing.Size(51, 20)
        Me.ClaimantMedicareReferenceNo.StyleController = Me.LayoutControl1
        ToolTipTitleItem41.Text = "Claimant Medicare Ref."
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = "The claimants individual Reference Number (found to the left of the claimants name" &
    " on their Medicare card), when the patient and claimant are not one and the same."
        SuperToolTip32.Items.Add(ToolTipTitleItem41)
        SuperToolTip32.Items.Add(ToolTipItem32)
        Me.ClaimantMedicareReferenceNo.SuperTip = SuperToolTip32
        Me.ClaimantMedicareReferenceNo.TabIndex = 14
        'ClaimantMedicareNumber
        Me.ClaimantMedicareNumber.Location = New System.Drawing.Point(155, 173)
        Me.ClaimantMedicareNumber.Name = "ClaimantMedicareNumber"
        Me.ClaimantMedicareNumber.Properties.MaxLength = 10
        Me.ClaimantMedicareNumber.Size = New System.Drawing.Size(137, 20)
        Me.ClaimantMedicareNumber.StyleController = Me.LayoutControl1
        ToolTipTitleItem42.Text = "Claimant Medicare Number"
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = "The claimants Medicare Card number when the patient and claimant are not one and " &
    "the same."
        SuperToolTip33.Items.Add(ToolTipTitleItem42)
        SuperToolTip33.Items.Add(ToolTipItem33)
        Me.ClaimantMedicareNumber.SuperTip = SuperToolTip33
        Me.ClaimantMedicareNumber.TabIndex = 13
        'ClaimantDateOfBirth
        Me.ClaimantDateOfBirth.EditValue = Nothing
        Me.ClaimantDateOfBirth.Location = New System.Drawing.Point(155, 149)
        Me.ClaimantDateOfBirth.Name = "ClaimantDateOfBirth"
        Me.ClaimantDateOfBirth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClaimantDateOfBirth.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClaimantDateOfBirth.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.ClaimantDateOfBirth.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ClaimantDateOfBirth.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.ClaimantDateOfBirth.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ClaimantDateOfBirth.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.ClaimantDateOfBirth.Size = New System.Drawing.Size(108, 20)
        Me.ClaimantDateOfBirth.StyleController = Me.LayoutControl1
        ToolTipTitleItem43.Text = "Claimant Date of Birth"
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = "The claimants Date of Birth, where a claimant is specified."
        SuperToolTip34.Items.Add(ToolTipTitleItem43)
        SuperToolTip34.Items.Add(ToolTipItem34)
        Me.ClaimantDateOfBirth.SuperTip = SuperToolTip34
        Me.ClaimantDateOfBirth.TabIndex = 12
        'ClaimantNameFamily
        Me.ClaimantNameFamily.Location = New System.Drawing.Point(155, 125)
        Me.ClaimantNameFamily.Name = "ClaimantNameFamily"
        Me.ClaimantNameFamily.Properties.MaxLength = 40
        Me.ClaimantNameFamily.Size = New System.Drawing.Size(137, 20)
        Me.ClaimantNameFamily.StyleController = Me.LayoutControl1
        ToolTipTitleItem44.Text = "Claimant Family Name"
        ToolTipItem35.LeftIndent = 6
        ToolTipItem35.Text = "The claimants family name when the patient and the claimant are not one and the sa" &
    "me. Required if claimant is not the patient."
        ToolTipTitleItem45.LeftIndent = 6
        ToolTipTitleItem45.Text = "40 characters max."
        SuperToolTip35.Items.Add(ToolTipTitleItem44)
        SuperToolTip35.Items.Add(ToolTipItem35)
        SuperToolTip35.Items.Add(ToolTipTitleItem45)
        Me.ClaimantNameFamily.SuperTip = SuperToolTip35
        Me.ClaimantNameFamily.TabIndex = 11
        'ClaimantNameFirst
        Me.ClaimantNameFirst.Location = New System.Drawing.Point(155, 101)
        Me.ClaimantNameFirst.Name = "ClaimantNameFirst"
        Me.ClaimantNameFirst.Properties.MaxLength = 40
        Me.ClaimantNameFirst.Size = New System.Drawing.Size(137, 20)

    End Sub

End Class

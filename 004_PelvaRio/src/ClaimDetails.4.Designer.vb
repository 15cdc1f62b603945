Partial Class ClaimDetails
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClaimDetails))
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.ClaimantNameFirst.StyleController = Me.LayoutControl1
        ToolTipTitleItem33.Text = "Claimant First Name"
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = "The claimants first name when the patient and claimant are not one and the same. " & _
    "Required if claimant is not the patient"
        ToolTipTitleItem34.LeftIndent = 6
        ToolTipTitleItem34.Text = "40 characters"
        SuperToolTip33.Items.Add(ToolTipTitleItem33)
        SuperToolTip33.Items.Add(ToolTipItem33)
        SuperToolTip33.Items.Add(ToolTipTitleItem34)
        Me.ClaimantNameFirst.SuperTip = SuperToolTip33
        Me.ClaimantNameFirst.TabIndex = 10
        '
        'ClaimantAccountBSB
        '
        Me.ClaimantAccountBSB.Location = New System.Drawing.Point(162, 403)
        Me.ClaimantAccountBSB.Name = "ClaimantAccountBSB"
        Me.ClaimantAccountBSB.Properties.MaxLength = 6
        Me.ClaimantAccountBSB.Size = New System.Drawing.Size(192, 20)
        Me.ClaimantAccountBSB.StyleController = Me.LayoutControl1
        ToolTipTitleItem35.Text = "Bank Account BSB"
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = "Used for EFT Payments. The BSB code for the bank and branch where the account is " & _
    "held."
        SuperToolTip34.Items.Add(ToolTipTitleItem35)
        SuperToolTip34.Items.Add(ToolTipItem34)
        Me.ClaimantAccountBSB.SuperTip = SuperToolTip34
        Me.ClaimantAccountBSB.TabIndex = 9
        '
        'ClaimantAccountNumber
        '
        Me.ClaimantAccountNumber.Location = New System.Drawing.Point(162, 379)
        Me.ClaimantAccountNumber.Name = "ClaimantAccountNumber"
        Me.ClaimantAccountNumber.Properties.MaxLength = 9
        Me.ClaimantAccountNumber.Size = New System.Drawing.Size(192, 20)
        Me.ClaimantAccountNumber.StyleController = Me.LayoutControl1
        ToolTipTitleItem36.Text = "Bank Account Number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem35.LeftIndent = 6
        ToolTipItem35.Text = "Used for EFT payments. The claimants bank or financial institution account number" & _
    "."
        SuperToolTip35.Items.Add(ToolTipTitleItem36)
        SuperToolTip35.Items.Add(ToolTipItem35)
        Me.ClaimantAccountNumber.SuperTip = SuperToolTip35
        Me.ClaimantAccountNumber.TabIndex = 8
        '
        'ClaimantAccountName
        '
        Me.ClaimantAccountName.Location = New System.Drawing.Point(162, 355)
        Me.ClaimantAccountName.Name = "ClaimantAccountName"
        Me.ClaimantAccountName.Properties.MaxLength = 30
        Me.ClaimantAccountName.Size = New System.Drawing.Size(309, 20)
        Me.ClaimantAccountName.StyleController = Me.LayoutControl1
        ToolTipTitleItem37.Text = "Bank Account Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem36.LeftIndent = 6
        ToolTipItem36.Text = "Used for EFT payments. The claimants bank or financial institution account name."
        SuperToolTip36.Items.Add(ToolTipTitleItem37)
        SuperToolTip36.Items.Add(ToolTipItem36)
        Me.ClaimantAccountName.SuperTip = SuperToolTip36
        Me.ClaimantAccountName.TabIndex = 7
        '
        'ClaimantAddressLocalityPostcode
        '
        Me.ClaimantAddressLocalityPostcode.Location = New System.Drawing.Point(162, 288)
        Me.ClaimantAddressLocalityPostcode.Name = "ClaimantAddressLocalityPostcode"
        Me.ClaimantAddressLocalityPostcode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClaimantAddressLocalityPostcode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "PostcodeGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", 50, "Suburb"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Postcode_", "Postcode"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StateText", "State")})
        Me.ClaimantAddressLocalityPostcode.Properties.DisplayMember = "Suburb"
        Me.ClaimantAddressLocalityPostcode.Properties.NullText = "Not Defined"
        Me.ClaimantAddressLocalityPostcode.Properties.ValueMember = "PostcodeGUID"
        Me.ClaimantAddressLocalityPostcode.Size = New System.Drawing.Size(287, 20)
        Me.ClaimantAddressLocalityPostcode.StyleController = Me.LayoutControl1
        ToolTipTitleItem38.Text = "Claimant Address Locality"
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = "The locality of the temporary address to be used for the claim."
        SuperToolTip37.Items.Add(ToolTipTitleItem38)
        SuperToolTip37.Items.Add(ToolTipItem37)
        Me.ClaimantAddressLocalityPostcode.SuperTip = SuperToolTip37
        Me.ClaimantAddressLocalityPostcode.TabIndex = 6
        '
        'ClaimantAddressLine2
        '
        Me.ClaimantAddressLine2.Location = New System.Drawing.Point(162, 264)
        Me.ClaimantAddressLine2.Name = "ClaimantAddressLine2"
        Me.ClaimantAddressLine2.Properties.MaxLength = 40
        Me.ClaimantAddressLine2.Size = New System.Drawing.Size(391, 20)
        Me.ClaimantAddressLine2.StyleController = Me.LayoutControl1
        ToolTipTitleItem39.Text = "Claimant Address Line 2"
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "Second line of the temporary address to be used for the claim."
        ToolTipTitleItem40.LeftIndent = 6
        ToolTipTitleItem40.Text = "40 characters max."
        SuperToolTip38.Items.Add(ToolTipTitleItem39)
        SuperToolTip38.Items.Add(ToolTipItem38)
        SuperToolTip38.Items.Add(ToolTipTitleItem40)
        Me.ClaimantAddressLine2.SuperTip = SuperToolTip38
        Me.ClaimantAddressLine2.TabIndex = 5
        '
        'ClaimantAddressLine1
        '
        Me.ClaimantAddressLine1.Location = New System.Drawing.Point(162, 240)
        Me.ClaimantAddressLine1.Name = "ClaimantAddressLine1"
        Me.ClaimantAddressLine1.Properties.MaxLength = 40
        Me.ClaimantAddressLine1.Size = New System.Drawing.Size(391, 20)
        Me.ClaimantAddressLine1.StyleController = Me.LayoutControl1
        ToolTipTitleItem41.Text = "Claimant Address Line 1"
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = resources.GetString("ToolTipItem49.Text")
        ToolTipTitleItem42.LeftIndent = 6
        ToolTipTitleItem42.Text = "40 characters max."
        SuperToolTip39.Items.Add(ToolTipTitleItem41)
        SuperToolTip39.Items.Add(ToolTipItem39)
        SuperToolTip39.Items.Add(ToolTipTitleItem42)
        Me.ClaimantAddressLine1.SuperTip = SuperToolTip39
        Me.ClaimantAddressLine1.TabIndex = 4
        '
        'ReferralPeriodType
        '
        Me.ReferralPeriodType.Location = New System.Drawing.Point(422, 71)
        Me.ReferralPeriodType.Name = "ReferralPeriodType"
        Me.ReferralPeriodType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferralPeriodType.Properties.Items.AddRange(New Object() {"", "S: = Standard (12 months from a GP and 3 months from a Specialist)", "N: = Non standard", "I: = Indefinite"})
        Me.ReferralPeriodType.Size = New System.Drawing.Size(143, 20)
        Me.ReferralPeriodType.StyleController = Me.LayoutControl1
        ToolTipTitleItem43.Text = "Period Type"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Indicates period of referral." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Options:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "S: = Standard (12 m" & _
    "onths from a GP and 3 months from a Specialist)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "N: = Non standard" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "I: = Indefinite"
        SuperToolTip40.Items.Add(ToolTipTitleItem43)
        SuperToolTip40.Items.Add(ToolTipItem40)
        Me.ReferralPeriodType.SuperTip = SuperToolTip40
        Me.ReferralPeriodType.TabIndex = 71
        '
        'MedicareBase
        '
        Me.MedicareBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.MedicareBase.GroupBordersVisible = False
        Me.MedicareBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem20, Me.SimpleLabelItem1})
        Me.MedicareBase.Location = New System.Drawing.Point(0, 0)
        Me.MedicareBase.Name = "Root"
        Me.MedicareBase.Size = New System.Drawing.Size(589, 517)
        Me.MedicareBase.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseTextOptions = True
        Me.TabbedControlGroup1.AppearanceTabPage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TabbedControlGroup1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.lcgPatient
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(569, 439)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgPatient, Me.lcgItem, Me.lcgDVA, Me.lcgClaimant, Me.lcgFlags, Me.lcgLocation, Me.lcgProvider, Me.lcgReferral, Me.lcgRequest})
        Me.TabbedControlGroup1.Text = "MedicareOnline"
        '
        'lcgPatient
        '
        Me.lcgPatient.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgPatientAddress, Me.lcgPatientAlias, Me.lciPatientDateOfBirth, Me.lciPatientGender, Me.lciPatientMedicareNumber, Me.lciPatientMedicareReference, Me.EmptySpaceItem11, Me.lciPatientNameFamily, Me.lciPatientNameFirst, Me.EmptySpaceItem13})
        Me.lcgPatient.Location = New System.Drawing.Point(0, 0)
        Me.lcgPatient.Name = "lcgPatient"
        Me.lcgPatient.Size = New System.Drawing.Size(545, 392)
        Me.lcgPatient.Text = "Patient"
        '
        'lcgPatientAddress
        '
        Me.lcgPatientAddress.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem46})
        Me.lcgPatientAddress.Location = New System.Drawing.Point(0, 72)
        Me.lcgPatientAddress.Name = "lcgPatientAddress"
        Me.lcgPatientAddress.Size = New System.Drawing.Size(545, 67)
        Me.lcgPatientAddress.Text = "Address"
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.PatientAddressLocalityPostcode
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(521, 24)
        Me.LayoutControlItem46.Text = "Locality/Postcode"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(123, 13)
        '
        'lcgPatientAlias
        '
        Me.lcgPatientAlias.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem47, Me.LayoutControlItem48})
        Me.lcgPatientAlias.Location = New System.Drawing.Point(0, 139)
        Me.lcgPatientAlias.Name = "lcgPatientAlias"
        Me.lcgPatientAlias.Size = New System.Drawing.Size(545, 67)
        Me.lcgPatientAlias.Text = "Alias"
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.PatientAliasFirst
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem47.Text = "First Name"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.PatientAliasFamily
        Me.LayoutControlItem48.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem48.Text = "Family Name"
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(123, 13)
        '
        'lciPatientDateOfBirth
        '
        Me.lciPatientDateOfBirth.Control = Me.PatientDateOfBirth
        Me.lciPatientDateOfBirth.Location = New System.Drawing.Point(0, 24)
        Me.lciPatientDateOfBirth.Name = "lciPatientDateOfBirth"
        Me.lciPatientDateOfBirth.Size = New System.Drawing.Size(272, 24)
        Me.lciPatientDateOfBirth.Text = "Date Of Birth"
        Me.lciPatientDateOfBirth.TextSize = New System.Drawing.Size(123, 13)
        '
        'lciPatientGender
        '
        Me.lciPatientGender.Control = Me.PatientGender
        Me.lciPatientGender.Location = New System.Drawing.Point(272, 24)
        Me.lciPatientGender.Name = "lciPatientGender"
        Me.lciPatientGender.Size = New System.Drawing.Size(273, 24)
        Me.lciPatientGender.Text = "Gender"
        Me.lciPatientGender.TextSize = New System.Drawing.Size(123, 13)
        '
        'lciPatientMedicareNumber
        '
        Me.lciPatientMedicareNumber.Control = Me.PatientMedicareNumber
        Me.lciPatientMedicareNumber.Location = New System.Drawing.Point(0, 48)
        Me.lciPatientMedicareNumber.Name = "lciPatientMedicareNumber"
        Me.lciPatientMedicareNumber.Size = New System.Drawing.Size(272, 24)
        Me.lciPatientMedicareNumber.Text = "Medicare Number"
        Me.lciPatientMedicareNumber.TextSize = New System.Drawing.Size(123, 13)
        '
        'lciPatientMedicareReference
        '
        Me.lciPatientMedicareReference.Control = Me.PatientMedicareReference
        Me.lciPatientMedicareReference.Location = New System.Drawing.Point(272, 48)
        Me.lciPatientMedicareReference.Name = "lciPatientMedicareReference"
        Me.lciPatientMedicareReference.Size = New System.Drawing.Size(263, 24)
        Me.lciPatientMedicareReference.Text = "Medicare Ref No."
        Me.lciPatientMedicareReference.TextSize = New System.Drawing.Size(123, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(535, 48)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciPatientNameFamily
        '
        Me.lciPatientNameFamily.Control = Me.PatientNameFamily
        Me.lciPatientNameFamily.Location = New System.Drawing.Point(0, 0)
        Me.lciPatientNameFamily.Name = "lciPatientNameFamily"
        Me.lciPatientNameFamily.Size = New System.Drawing.Size(272, 24)
        Me.lciPatientNameFamily.Text = "Family Name"
        Me.lciPatientNameFamily.TextSize = New System.Drawing.Size(123, 13)
        '
        'lciPatientNameFirst
        '
        Me.lciPatientNameFirst.Control = Me.PatientNameFirst
        Me.lciPatientNameFirst.Location = New System.Drawing.Point(272, 0)
        Me.lciPatientNameFirst.Name = "lciPatientNameFirst"
        Me.lciPatientNameFirst.Size = New System.Drawing.Size(273, 24)
        Me.lciPatientNameFirst.Text = "First Name"
        Me.lciPatientNameFirst.TextSize = New System.Drawing.Size(123, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 206)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(545, 186)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgItem
        '
        Me.lcgItem.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19})
        Me.lcgItem.Location = New System.Drawing.Point(0, 0)
        Me.lcgItem.Name = "lcgItem"
        Me.lcgItem.Size = New System.Drawing.Size(545, 392)
        Me.lcgItem.Text = "Item/s"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.grdItems
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(545, 392)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'lcgDVA
        '
        Me.lcgDVA.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgPatientDva})
        Me.lcgDVA.Location = New System.Drawing.Point(0, 0)
        Me.lcgDVA.Name = "lcgDVA"
        Me.lcgDVA.Size = New System.Drawing.Size(545, 392)
        Me.lcgDVA.Text = "DVA"
        '
        'lcgPatientDva
        '
        Me.lcgPatientDva.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgPatientDvaAdl, Me.LayoutControlItem58, Me.LayoutControlItem57, Me.LayoutControlItem56, Me.EmptySpaceItem14})
        Me.lcgPatientDva.Location = New System.Drawing.Point(0, 0)
        Me.lcgPatientDva.Name = "lcgPatientDva"
        Me.lcgPatientDva.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.lcgPatientDva.Size = New System.Drawing.Size(545, 392)
        Me.lcgPatientDva.Text = "DVA"
        '
        'lcgPatientDvaAdl
        '
        Me.lcgPatientDvaAdl.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem50, Me.LayoutControlItem52, Me.LayoutControlItem54, Me.LayoutControlItem51, Me.LayoutControlItem53, Me.LayoutControlItem55})
        Me.lcgPatientDvaAdl.Location = New System.Drawing.Point(0, 48)
        Me.lcgPatientDvaAdl.Name = "lcgPatientDvaAdl"
        Me.lcgPatientDvaAdl.Size = New System.Drawing.Size(521, 301)
        Me.lcgPatientDvaAdl.Text = "ADL - Activities of Daily Living"
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.PatientDvaAdlCognitiveBehavioralInd
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(248, 23)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.PatientDvaAdlPersonalHygeineInd
        Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(248, 23)
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextVisible = False
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.PatientDvaAdlTransferMobilityInd
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(248, 212)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.PatientDvaAdlEatingInd
        Me.LayoutControlItem51.Location = New System.Drawing.Point(248, 0)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(249, 23)
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextVisible = False
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.PatientDvaAdlToiletingContinenceInd
        Me.LayoutControlItem53.Location = New System.Drawing.Point(248, 23)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(249, 23)
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextVisible = False
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.PatientDvaAdlTool
        Me.LayoutControlItem55.Location = New System.Drawing.Point(248, 46)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(249, 212)
        Me.LayoutControlItem55.Text = "Tool"
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(20, 13)
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.PatientDvaNumber
        Me.LayoutControlItem58.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(239, 24)
        Me.LayoutControlItem58.Text = "DVA Number"
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.PatientDvaDisabilityInd
        Me.LayoutControlItem57.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem57.TextVisible = False
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.PatientDvaDisability
        Me.LayoutControlItem56.Location = New System.Drawing.Point(172, 24)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(349, 24)
        Me.LayoutControlItem56.Text = "Disability"
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(239, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(282, 24)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgClaimant
        '
        Me.lcgClaimant.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgClaimantAddress, Me.lcgClaimantBank, Me.lcgClaimantName, Me.LayoutControlItem24})
        Me.lcgClaimant.Location = New System.Drawing.Point(0, 0)
        Me.lcgClaimant.Name = "lcgClaimant"
        Me.lcgClaimant.Size = New System.Drawing.Size(545, 392)
        Me.lcgClaimant.Text = "Claimant"
        '
        'lcgClaimantAddress
        '
        Me.lcgClaimantAddress.Enabled = False
        Me.lcgClaimantAddress.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem4})
        Me.lcgClaimantAddress.Location = New System.Drawing.Point(0, 162)
        Me.lcgClaimantAddress.Name = "lcgClaimantAddress"
        Me.lcgClaimantAddress.Size = New System.Drawing.Size(545, 115)
        Me.lcgClaimantAddress.Text = "Address"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ClaimantAddressLine1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(521, 24)
        Me.LayoutControlItem1.Text = "Address Line 1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ClaimantAddressLine2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(521, 24)
        Me.LayoutControlItem2.Text = "Address Line 2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ClaimantAddressLocalityPostcode
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(417, 24)
        Me.LayoutControlItem3.Text = "Suburb/Postcode"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(123, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(417, 48)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgClaimantBank
        '
        Me.lcgClaimantBank.Enabled = False
        Me.lcgClaimantBank.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.EmptySpaceItem6, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.lcgClaimantBank.Location = New System.Drawing.Point(0, 277)
        Me.lcgClaimantBank.Name = "lcgClaimantBank"
        Me.lcgClaimantBank.Size = New System.Drawing.Size(545, 115)
        Me.lcgClaimantBank.Text = "Bank"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ClaimantAccountBSB
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(322, 24)
        Me.LayoutControlItem6.Text = "Account BSB"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(123, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(439, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(82, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(322, 48)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(199, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(322, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(199, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ClaimantAccountName
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(439, 24)
        Me.LayoutControlItem4.Text = "Account Name"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ClaimantAccountNumber
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(322, 24)
        Me.LayoutControlItem5.Text = "Account Number"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(123, 13)
        '
        'lcgClaimantName
        '
        Me.lcgClaimantName.Enabled = False
        Me.lcgClaimantName.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem8, Me.EmptySpaceItem3})
        Me.lcgClaimantName.Location = New System.Drawing.Point(0, 23)
        Me.lcgClaimantName.Name = "lcgClaimantName"
        Me.lcgClaimantName.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.lcgClaimantName.Size = New System.Drawing.Size(545, 139)
        Me.lcgClaimantName.Text = "Name"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ClaimantNameFirst
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem7.Text = "First Name"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ClaimantNameFamily
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem8.Text = "Family Name"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.ClaimantDateOfBirth
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem9.Text = "Date of Birth"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(116, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(231, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(290, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(260, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(261, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ClaimantMedicareNumber
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem10.Text = "Medicare Number"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.ClaimantMedicareReferenceNo
        Me.LayoutControlItem11.Location = New System.Drawing.Point(260, 72)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem11.Text = "Medicare Reference No."
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(116, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(434, 72)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(87, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(260, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(261, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chkClaimant
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(545, 23)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'lcgFlags
        '
        Me.lcgFlags.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlGroup2, Me.LayoutControlItem17, Me.LayoutControlItem16, Me.LayoutControlItem18, Me.EmptySpaceItem9})
        Me.lcgFlags.Location = New System.Drawing.Point(0, 0)
        Me.lcgFlags.Name = "lcgFlags"
        Me.lcgFlags.Size = New System.Drawing.Size(545, 392)
        Me.lcgFlags.Text = "Flags"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.FlagsAccountPaid
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(272, 23)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.FlagsServiceType
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem13.Text = "Service Type"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.FlagsDateOfLodgement
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 47)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(272, 24)
        Me.LayoutControlItem14.Text = "Date of Lodgement"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.FlagsDischargeDateLayoutItem})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(545, 67)
        Me.LayoutControlGroup2.Text = "Admission"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.FlagsAdmissionDate
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem15.Text = "Admission Date"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(123, 13)
        '
        'FlagsDischargeDateLayoutItem
        '
        Me.FlagsDischargeDateLayoutItem.Control = Me.FlagsDischargeDate
        Me.FlagsDischargeDateLayoutItem.Location = New System.Drawing.Point(260, 0)
        Me.FlagsDischargeDateLayoutItem.Name = "FlagsDischargeDateLayoutItem"
        Me.FlagsDischargeDateLayoutItem.Size = New System.Drawing.Size(261, 24)
        Me.FlagsDischargeDateLayoutItem.Text = "Discharge Date"
        Me.FlagsDischargeDateLayoutItem.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.FlagsTimeOfLodgement
        Me.LayoutControlItem17.Location = New System.Drawing.Point(272, 47)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(273, 24)
        Me.LayoutControlItem17.Text = "Time of Lodgement"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.FlagsCertifiedInd
        Me.LayoutControlItem16.Location = New System.Drawing.Point(272, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(273, 24)
        Me.LayoutControlItem16.Text = "Certified"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.FlagsHospitalInd
        Me.LayoutControlItem18.Location = New System.Drawing.Point(272, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(273, 23)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 138)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(545, 254)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgLocation
        '
        Me.lcgLocation.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem44, Me.LayoutControlItem45, Me.EmptySpaceItem10})
        Me.lcgLocation.Location = New System.Drawing.Point(0, 0)
        Me.lcgLocation.Name = "lcgLocation"
        Me.lcgLocation.Size = New System.Drawing.Size(545, 392)
        Me.lcgLocation.Text = "Location"
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.LocationName
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(545, 24)
        Me.LayoutControlItem44.Text = "Location Name"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.LocationType
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(350, 368)
        Me.LayoutControlItem45.Text = "Location Type"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(123, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(350, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(195, 368)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgProvider
        '
        Me.lcgProvider.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem64, Me.LayoutControlItem65, Me.EmptySpaceItem12})
        Me.lcgProvider.Location = New System.Drawing.Point(0, 0)
        Me.lcgProvider.Name = "lcgProvider"
        Me.lcgProvider.Size = New System.Drawing.Size(545, 392)
        Me.lcgProvider.Text = "Provider"
        '
        'LayoutControlItem64
        '
        Me.LayoutControlItem64.Control = Me.ProviderServicing
        Me.LayoutControlItem64.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(270, 24)
        Me.LayoutControlItem64.Text = "Provider - Servicing"
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(123, 13)
        '
        'LayoutControlItem65
        '
        Me.LayoutControlItem65.Control = Me.ProviderPayee
        Me.LayoutControlItem65.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(270, 368)
        Me.LayoutControlItem65.Text = "Provider - Payee"
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(123, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(270, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(275, 392)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
    End Sub
End Class

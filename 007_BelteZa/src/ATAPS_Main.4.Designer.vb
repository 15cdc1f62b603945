Partial Class ATAPS_Main
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        CType(Me.ItemForst_cbt_relaxation, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.ItemForst_cbt_skills.Control = Me.st_cbt_skillsCheckEdit
        CType(Me.ItemForst_cbt_skills, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "st_cbt_skills"
        CType(Me.ItemForst_cbt_skills, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 69)
        CType(Me.ItemForst_cbt_skills, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "ItemForst_cbt_skills"
        CType(Me.ItemForst_cbt_skills, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(613, 23)
        CType(Me.ItemForst_cbt_skills, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "st_cbt_skills"
        CType(Me.ItemForst_cbt_skills, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.ItemForst_cbt_skills, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.ItemForst_cbt_other.Control = Me.st_cbt_otherTextEdit
        CType(Me.ItemForst_cbt_other, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "st_cbt_other"
        CType(Me.ItemForst_cbt_other, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 92)
        CType(Me.ItemForst_cbt_other, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "ItemForst_cbt_other"
        CType(Me.ItemForst_cbt_other, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(613, 81)
        CType(Me.ItemForst_cbt_other, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Other CBT interventions"
        CType(Me.ItemForst_cbt_other, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        Me.EmptySpaceItem11.AllowHotTrack = False
        CType(Me.EmptySpaceItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "EmptySpaceItem11"
        CType(Me.EmptySpaceItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 173)
        CType(Me.EmptySpaceItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem11"
        CType(Me.EmptySpaceItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(613, 108)
        CType(Me.EmptySpaceItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlGroup10, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "ATAPS - Medications"
        Me.LayoutControlGroup10.Items.AddRange(New Global.DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        CType(Me.LayoutControlGroup10, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup10, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup10"
        CType(Me.LayoutControlGroup10, Global.DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup10, Global.DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(637, 323)
        CType(Me.LayoutControlGroup10, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "ATAPS - Medications"
        CType(Me.LayoutControlGroup3, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New Global.DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFormed_benzo, Me.ItemFormed_antidep, Me.ItemFormed_pheno, Me.ItemFormed_mood})
        CType(Me.LayoutControlGroup3, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup3, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup3"
        CType(Me.LayoutControlGroup3, Global.DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup3, Global.DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(637, 323)
        CType(Me.LayoutControlGroup3, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Receiving Psychotropic Medication"
        Me.ItemFormed_benzo.Control = Me.med_benzoCheckEdit
        CType(Me.ItemFormed_benzo, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "med_benzo"
        CType(Me.ItemFormed_benzo, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.ItemFormed_benzo, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "ItemFormed_benzo"
        CType(Me.ItemFormed_benzo, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(613, 23)
        CType(Me.ItemFormed_benzo, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "med_benzo"
        CType(Me.ItemFormed_benzo, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.ItemFormed_benzo, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.ItemFormed_antidep.Control = Me.med_antidepCheckEdit
        CType(Me.ItemFormed_antidep, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "med_antidep"
        CType(Me.ItemFormed_antidep, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 23)
        CType(Me.ItemFormed_antidep, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "ItemFormed_antidep"
        CType(Me.ItemFormed_antidep, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(613, 23)
        CType(Me.ItemFormed_antidep, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "med_antidep"
        CType(Me.ItemFormed_antidep, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.ItemFormed_antidep, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.ItemFormed_pheno.Control = Me.med_phenoCheckEdit
        CType(Me.ItemFormed_pheno, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "med_pheno"
        CType(Me.ItemFormed_pheno, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 46)
        CType(Me.ItemFormed_pheno, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "ItemFormed_pheno"
        CType(Me.ItemFormed_pheno, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(613, 23)
        CType(Me.ItemFormed_pheno, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "med_pheno"
        CType(Me.ItemFormed_pheno, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.ItemFormed_pheno, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.ItemFormed_mood.Control = Me.med_moodCheckEdit
        CType(Me.ItemFormed_mood, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "med_mood"
        CType(Me.ItemFormed_mood, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 69)
        CType(Me.ItemFormed_mood, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "ItemFormed_mood"
        CType(Me.ItemFormed_mood, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(613, 212)
        CType(Me.ItemFormed_mood, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "med_mood"
        CType(Me.ItemFormed_mood, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.ItemFormed_mood, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlGroup15, Global.DevExpress.XtraLayout.LayoutGroup).AllowDrawBackground = False
        CType(Me.LayoutControlGroup15, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "autoGeneratedGroup1"
        CType(Me.LayoutControlGroup15, Global.DevExpress.XtraLayout.LayoutGroup).GroupBordersVisible = False
        CType(Me.LayoutControlGroup15, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 369)
        CType(Me.LayoutControlGroup15, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "autoGeneratedGroup1"
        CType(Me.LayoutControlGroup15, Global.DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(661, 25)
        CType(Me.LayoutControlGroup16, Global.DevExpress.XtraLayout.LayoutGroup).AllowDrawBackground = False
        CType(Me.LayoutControlGroup16, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "autoGeneratedGroup2"
        CType(Me.LayoutControlGroup16, Global.DevExpress.XtraLayout.LayoutGroup).GroupBordersVisible = False
        CType(Me.LayoutControlGroup16, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 394)
        CType(Me.LayoutControlGroup16, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "autoGeneratedGroup2"
        CType(Me.LayoutControlGroup16, Global.DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(661, 11)
        Me.ClientBindingSource.DataSource = Me.XpClient
        Me.ATAPS_Other_Lang.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "lang_other", True))
        Me.ATAPS_Other_Lang.Location = New System.Drawing.Point(131, 130)
        Me.ATAPS_Other_Lang.Name = "ATAPS_Other_Lang"
        Me.ATAPS_Other_Lang.Size = New System.Drawing.Size(320, 38)
        Me.ATAPS_Other_Lang.StyleController = Me.LayoutControl1
        Me.ATAPS_Other_Lang.TabIndex = 7
        Me.txtPatientKey.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "FriendlyClientID", True))
        Me.txtPatientKey.Enabled = False
        Me.txtPatientKey.Location = New System.Drawing.Point(131, 46)
        Me.txtPatientKey.Name = "txtPatientKey"
        Me.txtPatientKey.Size = New System.Drawing.Size(198, 20)
        Me.txtPatientKey.StyleController = Me.LayoutControl1
        Me.txtPatientKey.TabIndex = 4
        CType(Me.LayoutControlGroup1, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "LayoutControlGroup1"
        CType(Me.LayoutControlGroup1, Global.DevExpress.XtraLayout.LayoutGroup).EnableIndentsWithoutBorders = Global.DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.LayoutControlGroup1, Global.DevExpress.XtraLayout.LayoutGroup).GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New Global.DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        CType(Me.LayoutControlGroup1, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup1, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "Root"
        CType(Me.LayoutControlGroup1, Global.DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup1, Global.DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(904, 495)
        CType(Me.LayoutControlGroup1, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.TabbedControlGroup1, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "TabbedControlGroup1"
        CType(Me.TabbedControlGroup1, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.TabbedControlGroup1, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "TabbedControlGroup1"
        CType(Me.TabbedControlGroup1, Global.DevExpress.XtraLayout.TabbedGroup).SelectedTabPage = Me.grpReferral
        CType(Me.TabbedControlGroup1, Global.DevExpress.XtraLayout.TabbedGroup).SelectedTabPageIndex = 1
        CType(Me.TabbedControlGroup1, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(884, 475)
        Me.TabbedControlGroup1.TabPages.AddRange(New Global.DevExpress.XtraLayout.BaseLayoutItem() {Me.grpPatient, Me.grpReferral})
        CType(Me.grpReferral, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Referral"
        Me.grpReferral.Items.AddRange(New Global.DevExpress.XtraLayout.BaseLayoutItem() {Me.ReferralMainLayoutItem, Me.LayoutControlItem11, Me.SplitterItem1, Me.LayoutControlItem8, Me.LayoutControlItem18})
        CType(Me.grpReferral, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.grpReferral, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "grpReferral"
        CType(Me.grpReferral, Global.DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.grpReferral, Global.DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(860, 429)
        CType(Me.grpReferral, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Referral"
        Me.ReferralMainLayoutItem.Control = Me.DataLayoutControl1
        CType(Me.ReferralMainLayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "LayoutControlItem8"
        CType(Me.ReferralMainLayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(175, 0)
        CType(Me.ReferralMainLayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "ReferralMainLayoutItem"
        CType(Me.ReferralMainLayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(685, 429)
        CType(Me.ReferralMainLayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.ReferralMainLayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.LayoutControlItem11.Control = Me.lstReferrals
        CType(Me.LayoutControlItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "LayoutControlItem11"
        CType(Me.LayoutControlItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 26)
        CType(Me.LayoutControlItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem11"
        CType(Me.LayoutControlItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(170, 403)
        CType(Me.LayoutControlItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem11, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.LayoutControlItem18.Control = Me.btnDeleteReferral
        CType(Me.LayoutControlItem18, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(85, 0)
        CType(Me.LayoutControlItem18, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem18"
        CType(Me.LayoutControlItem18, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(85, 26)
        CType(Me.LayoutControlItem18, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem18, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.SplitterItem1.AllowHotTrack = True
        CType(Me.SplitterItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "SplitterItem1"
        CType(Me.SplitterItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(170, 0)
        CType(Me.SplitterItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 429)
        Me.LayoutControlItem8.Control = Me.btnNewReferral
        CType(Me.LayoutControlItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "LayoutControlItem8"
        CType(Me.LayoutControlItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem8"
        CType(Me.LayoutControlItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(85, 26)
        CType(Me.LayoutControlItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        CType(Me.LayoutControlItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.grpPatient, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Patient"
        Me.grpPatient.Items.AddRange(New Global.DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8})
        CType(Me.grpPatient, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.grpPatient, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "grpPatient"
        CType(Me.grpPatient, Global.DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.grpPatient, Global.DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(860, 429)
        CType(Me.grpPatient, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Patient"
        Me.LayoutControlItem1.Control = Me.txtPatientKey
        CType(Me.LayoutControlItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Patient Key"
        CType(Me.LayoutControlItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem1"
        CType(Me.LayoutControlItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(309, 24)
        CType(Me.LayoutControlItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Patient Key"
        CType(Me.LayoutControlItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem4.Control = Me.ATAPS_Other_Lang
        CType(Me.LayoutControlItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Other (Language)"
        CType(Me.LayoutControlItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 84)
        CType(Me.LayoutControlItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem4"
        CType(Me.LayoutControlItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(431, 42)
        CType(Me.LayoutControlItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Other (Language)"
        CType(Me.LayoutControlItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(102, 13)
        Me.EmptySpaceItem1.AllowHotTrack = False
        CType(Me.EmptySpaceItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "EmptySpaceItem1"
        CType(Me.EmptySpaceItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 369)
        CType(Me.EmptySpaceItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem1"
        CType(Me.EmptySpaceItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(860, 60)
        CType(Me.EmptySpaceItem1, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem2.AllowHotTrack = False
        CType(Me.EmptySpaceItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "EmptySpaceItem2"
        CType(Me.EmptySpaceItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(431, 24)
        CType(Me.EmptySpaceItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem2"
        CType(Me.EmptySpaceItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(429, 30)
        CType(Me.EmptySpaceItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem3.AllowHotTrack = False
        CType(Me.EmptySpaceItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "EmptySpaceItem3"
        CType(Me.EmptySpaceItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(309, 0)
        CType(Me.EmptySpaceItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem3"
        CType(Me.EmptySpaceItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(551, 24)
        CType(Me.EmptySpaceItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem4.AllowHotTrack = False
        CType(Me.EmptySpaceItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "EmptySpaceItem4"
        CType(Me.EmptySpaceItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(309, 54)
        CType(Me.EmptySpaceItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem4"
        CType(Me.EmptySpaceItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(551, 30)
        CType(Me.EmptySpaceItem4, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem5.AllowHotTrack = False
        CType(Me.EmptySpaceItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "EmptySpaceItem5"
        CType(Me.EmptySpaceItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(431, 84)
        CType(Me.EmptySpaceItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem5"
        CType(Me.EmptySpaceItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(429, 42)
        CType(Me.EmptySpaceItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem6.AllowHotTrack = False
        CType(Me.EmptySpaceItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "EmptySpaceItem6"
        CType(Me.EmptySpaceItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(431, 126)
        CType(Me.EmptySpaceItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem6"
        CType(Me.EmptySpaceItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(429, 30)
        CType(Me.EmptySpaceItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem7.AllowHotTrack = False
        CType(Me.EmptySpaceItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "EmptySpaceItem7"
        CType(Me.EmptySpaceItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(431, 156)
        CType(Me.EmptySpaceItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem7"
        CType(Me.EmptySpaceItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(429, 106)
        CType(Me.EmptySpaceItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem8.AllowHotTrack = False
        CType(Me.EmptySpaceItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "EmptySpaceItem8"
        CType(Me.EmptySpaceItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(431, 262)
        CType(Me.EmptySpaceItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem8"
        CType(Me.EmptySpaceItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(429, 107)
        CType(Me.EmptySpaceItem8, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.DxErrorProvider1.ContainerControl = Me
        Me.XpReferrals.ObjectType = GetType(Global.vellaLix.Data.Referral)
        Me.XpReferralReason.ObjectType = GetType(Global.vellaLix.Data.ReferralReason)
        Me.AtapS_referrer_type1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "referrer_type", True))
        Me.AtapS_referrer_type1.EditValue = ""
        Me.AtapS_referrer_type1.Location = New System.Drawing.Point(389, 94)
        Me.AtapS_referrer_type1.Name = "AtapS_referrer_type1"
        Me.AtapS_referrer_type1.Size = New System.Drawing.Size(256, 21)
        Me.AtapS_referrer_type1.TabIndex = 81
        Me.RbYesNoUnknown5.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "previous_care", True))
        Me.RbYesNoUnknown5.EditValue = ""
        Me.RbYesNoUnknown5.Location = New System.Drawing.Point(146, 80)
        Me.RbYesNoUnknown5.Name = "RbYesNoUnknown5"
        Me.RbYesNoUnknown5.Size = New System.Drawing.Size(227, 26)
        Me.RbYesNoUnknown5.TabIndex = 57
        Me.AtapS_referral_type1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "referral_type", True))
        Me.AtapS_referral_type1.EditValue = ""
        Me.AtapS_referral_type1.Location = New System.Drawing.Point(146, 46)
        Me.AtapS_referral_type1.Name = "AtapS_referral_type1"
        Me.AtapS_referral_type1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AtapS_referral_type1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("General ATAPS", "1", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Telephone CBT (Cancelled)", "2", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Suicide Prevention", "3", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Perinatal Depression", "4", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Bushfire", "5", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Homelessness", "6", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Aboriginal & TSI", "7", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Rural & remote", "8", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Children", "9", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("2010-11 Floods and Cyclone Yasi (Retired)", "10", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("ATSI Suicide prevention", "11", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tier 2 ECE - Bushfire", "12", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tier 2 ECE - Flood/Cyclone", "13", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tier 2 ECE - Other", "14", -1)})
        Me.AtapS_referral_type1.Size = New System.Drawing.Size(227, 20)
        Me.AtapS_referral_type1.StyleController = Me.DataLayoutControl1
        Me.AtapS_referral_type1.TabIndex = 56
        Me.RbYesNoUnknown4.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "low_income", True))
        Me.RbYesNoUnknown4.EditValue = ""
        Me.RbYesNoUnknown4.Location = New System.Drawing.Point(146, 140)
        Me.RbYesNoUnknown4.Name = "RbYesNoUnknown4"
        Me.RbYesNoUnknown4.Size = New System.Drawing.Size(227, 26)
        Me.RbYesNoUnknown4.TabIndex = 53
        Me.RbYesNoUnknown3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "lives_alone", True))
        Me.RbYesNoUnknown3.EditValue = ""
        Me.RbYesNoUnknown3.Location = New System.Drawing.Point(146, 110)
        Me.RbYesNoUnknown3.Name = "RbYesNoUnknown3"
        Me.RbYesNoUnknown3.Size = New System.Drawing.Size(227, 26)
        Me.RbYesNoUnknown3.TabIndex = 52
        Me.AtapS_conclusion1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "conclusion", True))
        Me.AtapS_conclusion1.EditValue = ""
        Me.AtapS_conclusion1.Location = New System.Drawing.Point(146, 228)
        Me.AtapS_conclusion1.Name = "AtapS_conclusion1"
        Me.AtapS_conclusion1.Size = New System.Drawing.Size(227, 26)
        Me.AtapS_conclusion1.TabIndex = 51
        Me.AtapS_education1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "education", True))
        Me.AtapS_education1.EditValue = "0"
        Me.AtapS_education1.Location = New System.Drawing.Point(146, 170)
        Me.AtapS_education1.Name = "AtapS_education1"
        Me.AtapS_education1.Size = New System.Drawing.Size(227, 26)
        Me.AtapS_education1.TabIndex = 50
        Me.XpReferrers.ObjectType = GetType(Global.vellaLix.Data.Referrers)
        Me.ddPostcode.AutoHeight = False
        Me.ddPostcode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddPostcode.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeGUID", "PostcodeGUID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Suburb", "Suburb")})
        Me.ddPostcode.DisplayMember = "Suburb"
        Me.ddPostcode.Name = "ddPostcode"
        Me.ddPostcode.ValueMember = "PostcodeGUID"
        Me.LayoutControlItem15.Control = Me.RbYesNoUnknown3
        CType(Me.LayoutControlItem15, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Lives Alone"
        CType(Me.LayoutControlItem15, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(256, 30)
        CType(Me.LayoutControlItem15, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem15"
        CType(Me.LayoutControlItem15, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(353, 30)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem15, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Lives Alone"
        CType(Me.LayoutControlItem15, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        Me.LayoutControlItem16.Control = Me.RbYesNoUnknown4
        CType(Me.LayoutControlItem16, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Low income"
        CType(Me.LayoutControlItem16, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(256, 30)
        CType(Me.LayoutControlItem16, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem16"
        CType(Me.LayoutControlItem16, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(353, 30)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem16, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Low income"
        CType(Me.LayoutControlItem16, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        Me.LayoutControlItem13.Control = Me.AtapS_education1
        CType(Me.LayoutControlItem13, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Education"
        CType(Me.LayoutControlItem13, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(256, 30)
        CType(Me.LayoutControlItem13, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem13"
        CType(Me.LayoutControlItem13, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(353, 30)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem13, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Education"
        CType(Me.LayoutControlItem13, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        Me.LayoutControlItem14.Control = Me.AtapS_conclusion1
        CType(Me.LayoutControlItem14, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Conclusion"
        CType(Me.LayoutControlItem14, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(256, 30)
        CType(Me.LayoutControlItem14, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem14"
        CType(Me.LayoutControlItem14, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(353, 30)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem14, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Conclusion"
        CType(Me.LayoutControlItem14, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        Me.LayoutControlItem9.Control = Me.AtapS_referral_type1
        CType(Me.LayoutControlItem9, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Referral Type"
        CType(Me.LayoutControlItem9, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(279, 30)
        CType(Me.LayoutControlItem9, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem9"
        CType(Me.LayoutControlItem9, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(353, 34)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem9, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "ATAPS Referral Type"
        CType(Me.LayoutControlItem9, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        Me.LayoutControlItem10.Control = Me.RbYesNoUnknown5
        CType(Me.LayoutControlItem10, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Prior Mental Health Care"
        CType(Me.LayoutControlItem10, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(279, 30)
        CType(Me.LayoutControlItem10, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem10"
        CType(Me.LayoutControlItem10, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(353, 30)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem10, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Prior Mental Health Care"
        CType(Me.LayoutControlItem10, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        Me.ATAPS_referrer_type_LayoutItem.Control = Me.AtapS_referrer_type1
        CType(Me.ATAPS_referrer_type_LayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "ReferrerType"
        CType(Me.ATAPS_referrer_type_LayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        Me.ATAPS_referrer_type_LayoutItem.MaxSize = New System.Drawing.Size(0, 43)
        Me.ATAPS_referrer_type_LayoutItem.MinSize = New System.Drawing.Size(121, 43)
        CType(Me.ATAPS_referrer_type_LayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "ATAPS_referrer_type_LayoutItem"
        CType(Me.ATAPS_referrer_type_LayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(260, 43)
        Me.ATAPS_referrer_type_LayoutItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.ATAPS_referrer_type_LayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "ReferrerType"
        CType(Me.ATAPS_referrer_type_LayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).TextLocation = DevExpress.Utils.Locations.Top
        CType(Me.ATAPS_referrer_type_LayoutItem, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(117, 13)
        Me.RbTorres_si.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "torres_si", True))
        Me.RbTorres_si.EditValue = ""
        Me.RbTorres_si.Location = New System.Drawing.Point(131, 308)
        Me.RbTorres_si.Name = "RbTorres_si"
        Me.RbTorres_si.Size = New System.Drawing.Size(320, 103)
        Me.RbTorres_si.TabIndex = 10
        Me.RbAboriginal.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "aboriginal", True))
        Me.RbAboriginal.EditValue = ""
        Me.RbAboriginal.Location = New System.Drawing.Point(131, 202)
        Me.RbAboriginal.Name = "RbAboriginal"
        Me.RbAboriginal.Size = New System.Drawing.Size(320, 102)
        Me.RbAboriginal.TabIndex = 9
        Me.AtapS_eng_level1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "eng_level", True))
        Me.AtapS_eng_level1.EditValue = "0"
        Me.AtapS_eng_level1.Location = New System.Drawing.Point(131, 172)
        Me.AtapS_eng_level1.Name = "AtapS_eng_level1"
        Me.AtapS_eng_level1.Size = New System.Drawing.Size(320, 26)
        Me.AtapS_eng_level1.TabIndex = 8
        Me.XpClient.ObjectType = GetType(Global.vellaLix.Data.Client)
        Me.AtapS_lang_at_home1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "lang_at_home", True))
        Me.AtapS_lang_at_home1.EditValue = "0"
        Me.AtapS_lang_at_home1.Location = New System.Drawing.Point(131, 100)
        Me.AtapS_lang_at_home1.Name = "AtapS_lang_at_home1"
        Me.AtapS_lang_at_home1.Size = New System.Drawing.Size(198, 26)
        Me.AtapS_lang_at_home1.TabIndex = 6
        Me.RbGender1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "GenderExpanded", True))
        Me.RbGender1.EditValue = False
        Me.RbGender1.Location = New System.Drawing.Point(131, 70)
        Me.RbGender1.Name = "RbGender1"
        Me.RbGender1.Size = New System.Drawing.Size(320, 26)
        Me.RbGender1.TabIndex = 5
        Me.LayoutControlItem2.Control = Me.RbGender1
        CType(Me.LayoutControlItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Gender"
        CType(Me.LayoutControlItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(217, 30)
        CType(Me.LayoutControlItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem2"
        CType(Me.LayoutControlItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(431, 30)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Gender"
        CType(Me.LayoutControlItem2, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem3.Control = Me.AtapS_lang_at_home1
        CType(Me.LayoutControlItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Language at Home"
        CType(Me.LayoutControlItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(217, 30)
        CType(Me.LayoutControlItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem3"
        CType(Me.LayoutControlItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(309, 30)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Language at Home"
        CType(Me.LayoutControlItem3, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem5.Control = Me.AtapS_eng_level1
        CType(Me.LayoutControlItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "English Level"
        CType(Me.LayoutControlItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(217, 30)
        CType(Me.LayoutControlItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem5"
        CType(Me.LayoutControlItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(431, 30)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "English Level"
        CType(Me.LayoutControlItem5, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem6.Control = Me.RbAboriginal
        CType(Me.LayoutControlItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Aboriginal"
        CType(Me.LayoutControlItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 156)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 106)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(217, 106)
        CType(Me.LayoutControlItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem6"
        CType(Me.LayoutControlItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(431, 106)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Aboriginal"
        CType(Me.LayoutControlItem6, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem7.Control = Me.RbTorres_si
        CType(Me.LayoutControlItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).CustomizationFormText = "Torres Strait Islander"
        CType(Me.LayoutControlItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 262)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 107)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(217, 107)
        CType(Me.LayoutControlItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem7"
        CType(Me.LayoutControlItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(431, 107)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).Text = "Torres Strait Islander"
        CType(Me.LayoutControlItem7, Global.DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(102, 13)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ATAPS_Main"
        Me.Size = New System.Drawing.Size(904, 495)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.lstReferrals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.ThisTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InsuranceTypeIDSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralGUIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EAPReferralQtyRemainingSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.st_family_based.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.due_birth_date.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.due_birth_date.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.birth_date.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.birth_date.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icd_no_formal_diagnosis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.st_family_therapy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.st_attachment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.st_parent_behaviour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralDateDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralDateDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IsCurrentReferralCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EAPReferralNumberTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralOrderNoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferralATAPSNoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrersReferrerFullNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.st_play_therapyCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.st_family_therapyCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.additional_sessionsCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icd_unknownCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icd_f1CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icd_f2CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icd_f3CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icd_f4CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icd_f5CheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.st_diagnosisCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.st_psycho_edCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.st_cbt_behaviourCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class

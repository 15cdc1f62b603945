Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils


Partial Class ATAPS_Main
	Inherits DevExpress.XtraEditors.XtraUserControl
	Implements IPracticeControl

	<System.Diagnostics.DebuggerStepThrough> _
	Private Sub InitializeComponentPart2()

		CType(Me.birth_date.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
		Me.birth_date.Size = New System.Drawing.Size(134, 20)
		Me.birth_date.StyleController = Me.DataLayoutControl1
		Me.birth_date.TabIndex = 86
		'
		'icd_no_formal_diagnosis
		'
		Me.icd_no_formal_diagnosis.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_no_formal_diagnosis", True))
		Me.icd_no_formal_diagnosis.Location = New System.Drawing.Point(389, 167)
		Me.icd_no_formal_diagnosis.Name = "icd_no_formal_diagnosis"
		Me.icd_no_formal_diagnosis.Properties.Caption = "No Formal Diagnosis"
		Me.icd_no_formal_diagnosis.Size = New System.Drawing.Size(256, 19)
		Me.icd_no_formal_diagnosis.StyleController = Me.DataLayoutControl1
		Me.icd_no_formal_diagnosis.TabIndex = 85
		'
		'st_family_therapy
		'
		Me.st_family_therapy.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_family_therapy", True))
		Me.st_family_therapy.Location = New System.Drawing.Point(401, 220)
		Me.st_family_therapy.Name = "st_family_therapy"
		Me.st_family_therapy.Properties.Caption = "Family therapy"
		Me.st_family_therapy.Size = New System.Drawing.Size(232, 19)
		Me.st_family_therapy.StyleController = Me.DataLayoutControl1
		Me.st_family_therapy.TabIndex = 84
		'
		'st_attachment
		'
		Me.st_attachment.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_attachment", True))
		Me.st_attachment.Location = New System.Drawing.Point(401, 289)
		Me.st_attachment.Name = "st_attachment"
		Me.st_attachment.Properties.Caption = "Attachment intervention"
		Me.st_attachment.Size = New System.Drawing.Size(232, 19)
		Me.st_attachment.StyleController = Me.DataLayoutControl1
		Me.st_attachment.TabIndex = 83
		'
		'st_parent_behaviour
		'
		Me.st_parent_behaviour.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_parent_behaviour", True))
		Me.st_parent_behaviour.Location = New System.Drawing.Point(401, 266)
		Me.st_parent_behaviour.Name = "st_parent_behaviour"
		Me.st_parent_behaviour.Properties.Caption = "Parent training in behaviour management"
		Me.st_parent_behaviour.Size = New System.Drawing.Size(232, 19)
		Me.st_parent_behaviour.StyleController = Me.DataLayoutControl1
		Me.st_parent_behaviour.TabIndex = 82
		'
		'ReferralDateDateEdit
		'
		Me.ReferralDateDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "ReferralDate", True))
		Me.ReferralDateDateEdit.EditValue = Nothing
		Me.ReferralDateDateEdit.Location = New System.Drawing.Point(146, 117)
		Me.ReferralDateDateEdit.Name = "ReferralDateDateEdit"
		CType(Me.ReferralDateDateEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		CType(Me.ReferralDateDateEdit.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
		Me.ReferralDateDateEdit.Properties.Mask.BeepOnError = True
		Me.ReferralDateDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
		Me.ReferralDateDateEdit.Properties.MaxValue = New Date(2050, 1, 31, 0, 0, 0, 0)
		Me.ReferralDateDateEdit.Properties.MinValue = New Date(2000, 1, 1, 0, 0, 0, 0)
		Me.ReferralDateDateEdit.Properties.NullText = "Enter a Date"
		Me.ReferralDateDateEdit.Properties.NullValuePrompt = "Enter a Date"
		Me.ReferralDateDateEdit.Size = New System.Drawing.Size(225, 20)
		Me.ReferralDateDateEdit.StyleController = Me.DataLayoutControl1
		Me.ReferralDateDateEdit.TabIndex = 8
		'
		'IsCurrentReferralCheckEdit
		'
		Me.IsCurrentReferralCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "IsCurrentReferral", True))
		Me.IsCurrentReferralCheckEdit.Location = New System.Drawing.Point(146, 46)
		Me.IsCurrentReferralCheckEdit.Name = "IsCurrentReferralCheckEdit"
		Me.IsCurrentReferralCheckEdit.Properties.Caption = ""
		Me.IsCurrentReferralCheckEdit.Size = New System.Drawing.Size(225, 19)
		Me.IsCurrentReferralCheckEdit.StyleController = Me.DataLayoutControl1
		Me.IsCurrentReferralCheckEdit.TabIndex = 12
		'
		'EAPReferralNumberTextEdit
		'
		Me.EAPReferralNumberTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "EAPReferralNumber", True))
		Me.EAPReferralNumberTextEdit.Location = New System.Drawing.Point(146, 226)
		Me.EAPReferralNumberTextEdit.Name = "EAPReferralNumberTextEdit"
		Me.EAPReferralNumberTextEdit.Size = New System.Drawing.Size(225, 20)
		Me.EAPReferralNumberTextEdit.StyleController = Me.DataLayoutControl1
		Me.EAPReferralNumberTextEdit.TabIndex = 14
		'
		'ReferralOrderNoTextEdit
		'
		Me.ReferralOrderNoTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "ReferralOrderNo", True))
		Me.ReferralOrderNoTextEdit.Location = New System.Drawing.Point(146, 274)
		Me.ReferralOrderNoTextEdit.Name = "ReferralOrderNoTextEdit"
		Me.ReferralOrderNoTextEdit.Size = New System.Drawing.Size(225, 20)
		Me.ReferralOrderNoTextEdit.StyleController = Me.DataLayoutControl1
		Me.ReferralOrderNoTextEdit.TabIndex = 16
		'
		'ReferralATAPSNoTextEdit
		'
		Me.ReferralATAPSNoTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "ReferralATAPSNo", True))
		Me.ReferralATAPSNoTextEdit.Location = New System.Drawing.Point(146, 298)
		Me.ReferralATAPSNoTextEdit.Name = "ReferralATAPSNoTextEdit"
		Me.ReferralATAPSNoTextEdit.Size = New System.Drawing.Size(225, 20)
		Me.ReferralATAPSNoTextEdit.StyleController = Me.DataLayoutControl1
		Me.ReferralATAPSNoTextEdit.TabIndex = 17
		'
		'TextEdit1
		'
		Me.TextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "Referrers!", True))
		Me.TextEdit1.Location = New System.Drawing.Point(156, 60)
		Me.TextEdit1.Name = "TextEdit1"
		Me.TextEdit1.Size = New System.Drawing.Size(488, 20)
		Me.TextEdit1.StyleController = Me.DataLayoutControl1
		Me.TextEdit1.TabIndex = 88
		'
		'ReferrersReferrerFullNameTextEdit
		'
		Me.ReferrersReferrerFullNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "ReferrersReferrerFullName", True))
		Me.ReferrersReferrerFullNameTextEdit.Location = New System.Drawing.Point(156, 60)
		Me.ReferrersReferrerFullNameTextEdit.Name = "ReferrersReferrerFullNameTextEdit"
		Me.ReferrersReferrerFullNameTextEdit.Size = New System.Drawing.Size(488, 20)
		Me.ReferrersReferrerFullNameTextEdit.StyleController = Me.DataLayoutControl1
		Me.ReferrersReferrerFullNameTextEdit.TabIndex = 89
		'
		'TextEdit4
		'
		Me.TextEdit4.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "ReferralReason!", True))
		Me.TextEdit4.Location = New System.Drawing.Point(134, 60)
		Me.TextEdit4.Name = "TextEdit4"
		Me.TextEdit4.Size = New System.Drawing.Size(510, 20)
		Me.TextEdit4.StyleController = Me.DataLayoutControl1
		Me.TextEdit4.TabIndex = 90
		'
		'st_play_therapyCheckEdit
		'
		Me.st_play_therapyCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_play_therapy", True))
		Me.st_play_therapyCheckEdit.Location = New System.Drawing.Point(12, 198)
		Me.st_play_therapyCheckEdit.Name = "st_play_therapyCheckEdit"
		Me.st_play_therapyCheckEdit.Properties.Caption = "st_play_therapy"
		Me.st_play_therapyCheckEdit.Size = New System.Drawing.Size(632, 19)
		Me.st_play_therapyCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_play_therapyCheckEdit.TabIndex = 91
		'
		'st_family_therapyCheckEdit
		'
		Me.st_family_therapyCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_family_therapy", True))
		Me.st_family_therapyCheckEdit.Location = New System.Drawing.Point(12, 221)
		Me.st_family_therapyCheckEdit.Name = "st_family_therapyCheckEdit"
		Me.st_family_therapyCheckEdit.Properties.Caption = "st_family_therapy"
		Me.st_family_therapyCheckEdit.Size = New System.Drawing.Size(632, 19)
		Me.st_family_therapyCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_family_therapyCheckEdit.TabIndex = 93
		'
		'additional_sessionsCheckEdit
		'
		Me.additional_sessionsCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "additional_sessions", True))
		Me.additional_sessionsCheckEdit.Location = New System.Drawing.Point(146, 200)
		Me.additional_sessionsCheckEdit.Name = "additional_sessionsCheckEdit"
		Me.additional_sessionsCheckEdit.Properties.Caption = ""
		Me.additional_sessionsCheckEdit.Size = New System.Drawing.Size(227, 19)
		Me.additional_sessionsCheckEdit.StyleController = Me.DataLayoutControl1
		Me.additional_sessionsCheckEdit.TabIndex = 23
		'
		'icd_unknownCheckEdit
		'
		Me.icd_unknownCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_unknown", True))
		Me.icd_unknownCheckEdit.Location = New System.Drawing.Point(36, 191)
		Me.icd_unknownCheckEdit.Name = "icd_unknownCheckEdit"
		Me.icd_unknownCheckEdit.Properties.Caption = "Unknown"
		Me.icd_unknownCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.icd_unknownCheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_unknownCheckEdit.TabIndex = 61
		'
		'icd_f1CheckEdit
		'
		Me.icd_f1CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f1", True))
		Me.icd_f1CheckEdit.Location = New System.Drawing.Point(36, 76)
		Me.icd_f1CheckEdit.Name = "icd_f1CheckEdit"
		Me.icd_f1CheckEdit.Properties.Caption = "F1 Alcohol && Drug Use"
		Me.icd_f1CheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.icd_f1CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f1CheckEdit.TabIndex = 62
		'
		'icd_f2CheckEdit
		'
		Me.icd_f2CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f2", True))
		Me.icd_f2CheckEdit.Location = New System.Drawing.Point(36, 99)
		Me.icd_f2CheckEdit.Name = "icd_f2CheckEdit"
		Me.icd_f2CheckEdit.Properties.Caption = "F2 - Psychotic Disorders"
		Me.icd_f2CheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.icd_f2CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f2CheckEdit.TabIndex = 63
		'
		'icd_f3CheckEdit
		'
		Me.icd_f3CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f3", True))
		Me.icd_f3CheckEdit.Location = New System.Drawing.Point(36, 122)
		Me.icd_f3CheckEdit.Name = "icd_f3CheckEdit"
		Me.icd_f3CheckEdit.Properties.Caption = "F3 - Depression"
		Me.icd_f3CheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.icd_f3CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f3CheckEdit.TabIndex = 64
		'
		'icd_f4CheckEdit
		'
		Me.icd_f4CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f4", True))
		Me.icd_f4CheckEdit.Location = New System.Drawing.Point(36, 145)
		Me.icd_f4CheckEdit.Name = "icd_f4CheckEdit"
		Me.icd_f4CheckEdit.Properties.Caption = "F4 - Anxiety Disorders"
		Me.icd_f4CheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.icd_f4CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f4CheckEdit.TabIndex = 65
		'
		'icd_f5CheckEdit
		'
		Me.icd_f5CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f5", True))
		Me.icd_f5CheckEdit.Location = New System.Drawing.Point(36, 168)
		Me.icd_f5CheckEdit.Name = "icd_f5CheckEdit"
		Me.icd_f5CheckEdit.Properties.Caption = "F5 - Unexplained Somatic"
		Me.icd_f5CheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.icd_f5CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f5CheckEdit.TabIndex = 66
		'
		'st_diagnosisCheckEdit
		'
		Me.st_diagnosisCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_diagnosis", True))
		Me.st_diagnosisCheckEdit.Location = New System.Drawing.Point(36, 76)
		Me.st_diagnosisCheckEdit.Name = "st_diagnosisCheckEdit"
		Me.st_diagnosisCheckEdit.Properties.Caption = "Diagnostic Assessment"
		Me.st_diagnosisCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.st_diagnosisCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_diagnosisCheckEdit.TabIndex = 67
		'
		'st_psycho_edCheckEdit
		'
		Me.st_psycho_edCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_psycho_ed", True))
		Me.st_psycho_edCheckEdit.Location = New System.Drawing.Point(36, 99)
		Me.st_psycho_edCheckEdit.Name = "st_psycho_edCheckEdit"
		Me.st_psycho_edCheckEdit.Properties.Caption = "Psycho Education"
		Me.st_psycho_edCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.st_psycho_edCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_psycho_edCheckEdit.TabIndex = 68
		'
		'st_cbt_behaviourCheckEdit
		'
		Me.st_cbt_behaviourCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_cbt_behaviour", True))
		Me.st_cbt_behaviourCheckEdit.Location = New System.Drawing.Point(36, 76)
		Me.st_cbt_behaviourCheckEdit.Name = "st_cbt_behaviourCheckEdit"
		Me.st_cbt_behaviourCheckEdit.Properties.Caption = "Behaviour interventions"
		Me.st_cbt_behaviourCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.st_cbt_behaviourCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_cbt_behaviourCheckEdit.TabIndex = 69
		'
		'st_cbt_cognitiveCheckEdit
		'
		Me.st_cbt_cognitiveCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_cbt_cognitive", True))
		Me.st_cbt_cognitiveCheckEdit.Location = New System.Drawing.Point(36, 99)
		Me.st_cbt_cognitiveCheckEdit.Name = "st_cbt_cognitiveCheckEdit"
		Me.st_cbt_cognitiveCheckEdit.Properties.Caption = "Cognitive interventions"
		Me.st_cbt_cognitiveCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.st_cbt_cognitiveCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_cbt_cognitiveCheckEdit.TabIndex = 70
		'
		'st_cbt_relaxationCheckEdit
		'
		Me.st_cbt_relaxationCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_cbt_relaxation", True))
		Me.st_cbt_relaxationCheckEdit.Location = New System.Drawing.Point(36, 122)
		Me.st_cbt_relaxationCheckEdit.Name = "st_cbt_relaxationCheckEdit"
		Me.st_cbt_relaxationCheckEdit.Properties.Caption = "Relaxation strategies"
		Me.st_cbt_relaxationCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.st_cbt_relaxationCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_cbt_relaxationCheckEdit.TabIndex = 71
		'
		'st_cbt_skillsCheckEdit
		'
		Me.st_cbt_skillsCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_cbt_skills", True))
		Me.st_cbt_skillsCheckEdit.Location = New System.Drawing.Point(36, 145)
		Me.st_cbt_skillsCheckEdit.Name = "st_cbt_skillsCheckEdit"
		Me.st_cbt_skillsCheckEdit.Properties.Caption = "Skills training"
		Me.st_cbt_skillsCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.st_cbt_skillsCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_cbt_skillsCheckEdit.TabIndex = 72
		'
		'st_interpersonalCheckEdit
		'
		Me.st_interpersonalCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_interpersonal", True))
		Me.st_interpersonalCheckEdit.Location = New System.Drawing.Point(36, 122)
		Me.st_interpersonalCheckEdit.Name = "st_interpersonalCheckEdit"
		Me.st_interpersonalCheckEdit.Properties.Caption = "Interpersonal Therapy"
		Me.st_interpersonalCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.st_interpersonalCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_interpersonalCheckEdit.TabIndex = 74
		'
		'st_narrativeCheckEdit
		'
		Me.st_narrativeCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_narrative", True))
		Me.st_narrativeCheckEdit.Location = New System.Drawing.Point(36, 145)
		Me.st_narrativeCheckEdit.Name = "st_narrativeCheckEdit"
		Me.st_narrativeCheckEdit.Properties.Caption = "Narrative Therapy"
		Me.st_narrativeCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.st_narrativeCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_narrativeCheckEdit.TabIndex = 76
		'
		'med_benzoCheckEdit
		'
		Me.med_benzoCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "med_benzo", True))
		Me.med_benzoCheckEdit.Location = New System.Drawing.Point(36, 76)
		Me.med_benzoCheckEdit.Name = "med_benzoCheckEdit"
		Me.med_benzoCheckEdit.Properties.Caption = "Benzodiazepines && Antiolytics"
		Me.med_benzoCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.med_benzoCheckEdit.StyleController = Me.DataLayoutControl1
		Me.med_benzoCheckEdit.TabIndex = 77
		'
		'med_antidepCheckEdit
		'
		Me.med_antidepCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "med_antidep", True))
		Me.med_antidepCheckEdit.Location = New System.Drawing.Point(36, 99)
		Me.med_antidepCheckEdit.Name = "med_antidepCheckEdit"
		Me.med_antidepCheckEdit.Properties.Caption = "Antidepressants"
		Me.med_antidepCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.med_antidepCheckEdit.StyleController = Me.DataLayoutControl1
		Me.med_antidepCheckEdit.TabIndex = 78
		'
		'med_moodCheckEdit
		'
		Me.med_moodCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "med_mood", True))
		Me.med_moodCheckEdit.Location = New System.Drawing.Point(36, 145)
		Me.med_moodCheckEdit.Name = "med_moodCheckEdit"
		Me.med_moodCheckEdit.Properties.Caption = "Mood Stabilisers"
		Me.med_moodCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.med_moodCheckEdit.StyleController = Me.DataLayoutControl1
		Me.med_moodCheckEdit.TabIndex = 79
		'
		'med_phenoCheckEdit
		'
		Me.med_phenoCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "med_pheno", True))
		Me.med_phenoCheckEdit.Location = New System.Drawing.Point(36, 122)
		Me.med_phenoCheckEdit.Name = "med_phenoCheckEdit"
		Me.med_phenoCheckEdit.Properties.Caption = "Phenothiazines && Tranquilisers"
		Me.med_phenoCheckEdit.Size = New System.Drawing.Size(609, 19)
		Me.med_phenoCheckEdit.StyleController = Me.DataLayoutControl1
		Me.med_phenoCheckEdit.TabIndex = 80
		'
		'st_otherTextEdit
		'
		Me.st_otherTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_other", True))
		Me.st_otherTextEdit.Location = New System.Drawing.Point(158, 168)
		Me.st_otherTextEdit.Name = "st_otherTextEdit"
		Me.st_otherTextEdit.Size = New System.Drawing.Size(487, 63)
		Me.st_otherTextEdit.StyleController = Me.DataLayoutControl1
		Me.st_otherTextEdit.TabIndex = 75
		'
		'icd_otherTextEdit
		'
		Me.icd_otherTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_other", True))
		Me.icd_otherTextEdit.Location = New System.Drawing.Point(158, 214)
		Me.icd_otherTextEdit.Name = "icd_otherTextEdit"
		Me.icd_otherTextEdit.Size = New System.Drawing.Size(487, 68)
		Me.icd_otherTextEdit.StyleController = Me.DataLayoutControl1
		Me.icd_otherTextEdit.TabIndex = 60
		'
		'st_cbt_otherTextEdit
		'
		Me.st_cbt_otherTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_cbt_other", True))
		Me.st_cbt_otherTextEdit.Location = New System.Drawing.Point(158, 168)
		Me.st_cbt_otherTextEdit.Name = "st_cbt_otherTextEdit"
		Me.st_cbt_otherTextEdit.Size = New System.Drawing.Size(487, 77)
		Me.st_cbt_otherTextEdit.StyleController = Me.DataLayoutControl1
		Me.st_cbt_otherTextEdit.TabIndex = 73
		'
		'ReferralReasonGUIDTextEdit
		'
		Me.ReferralReasonGUIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "ReferralReason!Key", True))
		Me.ReferralReasonGUIDTextEdit.Location = New System.Drawing.Point(146, 93)
		Me.ReferralReasonGUIDTextEdit.Name = "ReferralReasonGUIDTextEdit"
		CType(Me.ReferralReasonGUIDTextEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.ReferralReasonGUIDTextEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralReasonGUID", "Referral Reason GUID", 116, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralReason_", "Referral Reason", 94, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ReferralReasonAbbreviation", "Referral Reason Abbreviation", 165, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
		Me.ReferralReasonGUIDTextEdit.Properties.DataSource = Me.XpReferralReason
		Me.ReferralReasonGUIDTextEdit.Properties.DisplayMember = "ReferralReason_"
		Me.ReferralReasonGUIDTextEdit.Properties.NullText = "Select a Referral Reason"
		Me.ReferralReasonGUIDTextEdit.Properties.NullValuePrompt = "Select a Referral Reason"
		Me.ReferralReasonGUIDTextEdit.Properties.ValueMember = "ReferralReasonGUID"
		Me.ReferralReasonGUIDTextEdit.Size = New System.Drawing.Size(225, 20)
		Me.ReferralReasonGUIDTextEdit.StyleController = Me.DataLayoutControl1
		Me.ReferralReasonGUIDTextEdit.TabIndex = 18
		'
		'ReferralDurationNoOfVisitsSpinEdit
		'
		Me.ReferralDurationNoOfVisitsSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "ReferralDurationNoOfVisits", True))
		Me.ReferralDurationNoOfVisitsSpinEdit.EditValue = ""
		Me.ReferralDurationNoOfVisitsSpinEdit.Location = New System.Drawing.Point(146, 202)
		Me.ReferralDurationNoOfVisitsSpinEdit.Name = "ReferralDurationNoOfVisitsSpinEdit"
		Me.ReferralDurationNoOfVisitsSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
		Me.ReferralDurationNoOfVisitsSpinEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
		Me.ReferralDurationNoOfVisitsSpinEdit.Size = New System.Drawing.Size(225, 20)
		Me.ReferralDurationNoOfVisitsSpinEdit.StyleController = Me.DataLayoutControl1
		Me.ReferralDurationNoOfVisitsSpinEdit.TabIndex = 10
		'
		'ReferralDetailsTextEdit
		'
		Me.ReferralDetailsTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "ReferralDetails", True))
		Me.ReferralDetailsTextEdit.Location = New System.Drawing.Point(146, 141)
		Me.ReferralDetailsTextEdit.Name = "ReferralDetailsTextEdit"
		Me.ReferralDetailsTextEdit.Size = New System.Drawing.Size(225, 33)
		Me.ReferralDetailsTextEdit.StyleController = Me.DataLayoutControl1
		Me.ReferralDetailsTextEdit.TabIndex = 7
		'
		'ReferralDurationMonthsSpinEdit
		'
		Me.ReferralDurationMonthsSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "ReferralDurationMonths", True))
		Me.ReferralDurationMonthsSpinEdit.EditValue = ""
		Me.ReferralDurationMonthsSpinEdit.Location = New System.Drawing.Point(146, 178)
		Me.ReferralDurationMonthsSpinEdit.Name = "ReferralDurationMonthsSpinEdit"
		Me.ReferralDurationMonthsSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
		Me.ReferralDurationMonthsSpinEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
		Me.ReferralDurationMonthsSpinEdit.Size = New System.Drawing.Size(225, 20)
		Me.ReferralDurationMonthsSpinEdit.StyleController = Me.DataLayoutControl1
		Me.ReferralDurationMonthsSpinEdit.TabIndex = 9
		'
		'EAPReferralQtyUsedSpinEdit
		'
		Me.EAPReferralQtyUsedSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "EAPReferralQtyUsed", True))
		Me.EAPReferralQtyUsedSpinEdit.EditValue = ""
		Me.EAPReferralQtyUsedSpinEdit.Location = New System.Drawing.Point(146, 250)
		Me.EAPReferralQtyUsedSpinEdit.Name = "EAPReferralQtyUsedSpinEdit"
		Me.EAPReferralQtyUsedSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
		Me.EAPReferralQtyUsedSpinEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
		Me.EAPReferralQtyUsedSpinEdit.Size = New System.Drawing.Size(225, 20)
		Me.EAPReferralQtyUsedSpinEdit.StyleController = Me.DataLayoutControl1
		Me.EAPReferralQtyUsedSpinEdit.TabIndex = 15
		'
		'ReferrerGUIDTextEdit
		'
		Me.ReferrerGUIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "Referrers!Key", True))
		Me.ReferrerGUIDTextEdit.Location = New System.Drawing.Point(146, 69)
		Me.ReferrerGUIDTextEdit.Name = "ReferrerGUIDTextEdit"
		CType(Me.ReferrerGUIDTextEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.ReferrerGUIDTextEdit.Properties.DataSource = Me.XpReferrers
		Me.ReferrerGUIDTextEdit.Properties.DisplayMember = "ReferrerFullName"
		Me.ReferrerGUIDTextEdit.Properties.NullText = "Select a Referrer"
		Me.ReferrerGUIDTextEdit.Properties.NullValuePrompt = "Select a Referrer"
		Me.ReferrerGUIDTextEdit.Properties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddPostcode})
		Me.ReferrerGUIDTextEdit.Properties.ValueMember = "ReferrerGUID"
		Me.ReferrerGUIDTextEdit.Properties.View = Me.GridLookUpEdit1View
		Me.ReferrerGUIDTextEdit.Size = New System.Drawing.Size(225, 20)
		Me.ReferrerGUIDTextEdit.StyleController = Me.DataLayoutControl1
		Me.ReferrerGUIDTextEdit.TabIndex = 19
		'
		'GridLookUpEdit1View
		'
		Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colReferrerGUID, Me.colReferrerFullName, Me.colReferrerOrganisation, Me.colReferrerAddressLine1, Me.colReferrerPostcodeGUID})
		Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
		Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
		'
		'colReferrerGUID
		'
		Me.colReferrerGUID.FieldName = "ReferrerGUID"
		Me.colReferrerGUID.Name = "colReferrerGUID"
		'
		'colReferrerFullName
		'
		Me.colReferrerFullName.Caption = "Name"
		Me.colReferrerFullName.FieldName = "ReferrerFullName"
		Me.colReferrerFullName.Name = "colReferrerFullName"
		Me.colReferrerFullName.Visible = True
		Me.colReferrerFullName.VisibleIndex = 0
		'
		'colReferrerOrganisation
		'
		Me.colReferrerOrganisation.Caption = "Organisation"
		Me.colReferrerOrganisation.FieldName = "ReferrerOrganisation"
		Me.colReferrerOrganisation.Name = "colReferrerOrganisation"
		Me.colReferrerOrganisation.Visible = True
		Me.colReferrerOrganisation.VisibleIndex = 1
		'
		'colReferrerAddressLine1
		'
		Me.colReferrerAddressLine1.Caption = "Address"
		Me.colReferrerAddressLine1.FieldName = "ReferrerAddressLine1"
		Me.colReferrerAddressLine1.Name = "colReferrerAddressLine1"
		Me.colReferrerAddressLine1.Visible = True
		Me.colReferrerAddressLine1.VisibleIndex = 2
		'
		'colReferrerPostcodeGUID
		'
		Me.colReferrerPostcodeGUID.Caption = "Suburb"
		Me.colReferrerPostcodeGUID.ColumnEdit = Me.ddPostcode
		Me.colReferrerPostcodeGUID.FieldName = "Postcode!Key"
		Me.colReferrerPostcodeGUID.Name = "colReferrerPostcodeGUID"
		Me.colReferrerPostcodeGUID.Visible = True
		Me.colReferrerPostcodeGUID.VisibleIndex = 3
		'
		'st_parent_interactionCheckEdit
		'
		Me.st_parent_interactionCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "st_parent_interaction", True))
		Me.st_parent_interactionCheckEdit.Location = New System.Drawing.Point(401, 312)
		Me.st_parent_interactionCheckEdit.Name = "st_parent_interactionCheckEdit"
		Me.st_parent_interactionCheckEdit.Properties.Caption = "Parent-Child Interaction Therapy"
		Me.st_parent_interactionCheckEdit.Size = New System.Drawing.Size(232, 19)
		Me.st_parent_interactionCheckEdit.StyleController = Me.DataLayoutControl1
		Me.st_parent_interactionCheckEdit.TabIndex = 92
		'
		'icd_f10_f11CheckEdit
		'
		Me.icd_f10_f11CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f10_f11", True))
		Me.icd_f10_f11CheckEdit.Location = New System.Drawing.Point(24, 46)
		Me.icd_f10_f11CheckEdit.Name = "icd_f10_f11CheckEdit"
		Me.icd_f10_f11CheckEdit.Properties.Caption = "F10 && F11 Substance use disorders"
		Me.icd_f10_f11CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f10_f11CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f10_f11CheckEdit.TabIndex = 94
		'
		'icd_f32CheckEdit
		'
		Me.icd_f32CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f32", True))
		Me.icd_f32CheckEdit.Location = New System.Drawing.Point(24, 69)
		Me.icd_f32CheckEdit.Name = "icd_f32CheckEdit"
		Me.icd_f32CheckEdit.Properties.Caption = "F32 Depression"
		Me.icd_f32CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f32CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f32CheckEdit.TabIndex = 95
		'
		'icd_f40_f41_f41_1CheckEdit
		'
		Me.icd_f40_f41_f41_1CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f40_f41_f41_1", True))
		Me.icd_f40_f41_f41_1CheckEdit.Location = New System.Drawing.Point(24, 92)
		Me.icd_f40_f41_f41_1CheckEdit.Name = "icd_f40_f41_f41_1CheckEdit"
		Me.icd_f40_f41_f41_1CheckEdit.Properties.Caption = "F40, F41, F41.1 Anxiety"
		Me.icd_f40_f41_f41_1CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f40_f41_f41_1CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f40_f41_f41_1CheckEdit.TabIndex = 96
		'
		'icd_f43_2CheckEdit
		'
		Me.icd_f43_2CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f43_2", True))
		Me.icd_f43_2CheckEdit.Location = New System.Drawing.Point(24, 115)
		Me.icd_f43_2CheckEdit.Name = "icd_f43_2CheckEdit"
		Me.icd_f43_2CheckEdit.Properties.Caption = "F43.2 Adjustment disorder"
		Me.icd_f43_2CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f43_2CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f43_2CheckEdit.TabIndex = 97
		'
		'icd_f44CheckEdit
		'
		Me.icd_f44CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f44", True))
		Me.icd_f44CheckEdit.Location = New System.Drawing.Point(24, 138)
		Me.icd_f44CheckEdit.Name = "icd_f44CheckEdit"
		Me.icd_f44CheckEdit.Properties.Caption = "F44 Dissociative (conversion) disorder"
		Me.icd_f44CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f44CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f44CheckEdit.TabIndex = 98
		'
		'icd_f45CheckEdit
		'
		Me.icd_f45CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f45", True))
		Me.icd_f45CheckEdit.Location = New System.Drawing.Point(24, 161)
		Me.icd_f45CheckEdit.Name = "icd_f45CheckEdit"
		Me.icd_f45CheckEdit.Properties.Caption = "F45 Unexplained somatic disorder"
		Me.icd_f45CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f45CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f45CheckEdit.TabIndex = 99
		'
		'icd_f48CheckEdit
		'
		Me.icd_f48CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f48", True))
		Me.icd_f48CheckEdit.Location = New System.Drawing.Point(24, 184)
		Me.icd_f48CheckEdit.Name = "icd_f48CheckEdit"
		Me.icd_f48CheckEdit.Properties.Caption = "F48 Neurasthenia (chronic fatigue syndrome)" & vbTab
		Me.icd_f48CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f48CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f48CheckEdit.TabIndex = 100
		'
		'icd_f50CheckEdit
		'
		Me.icd_f50CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f50", True))
		Me.icd_f50CheckEdit.Location = New System.Drawing.Point(24, 207)
		Me.icd_f50CheckEdit.Name = "icd_f50CheckEdit"
		Me.icd_f50CheckEdit.Properties.Caption = "F50 Eating disorders"
		Me.icd_f50CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f50CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f50CheckEdit.TabIndex = 101
		'
		'icd_f51CheckEdit
		'
		Me.icd_f51CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f51", True))
		Me.icd_f51CheckEdit.Location = New System.Drawing.Point(24, 230)
		Me.icd_f51CheckEdit.Name = "icd_f51CheckEdit"
		Me.icd_f51CheckEdit.Properties.Caption = "F51 Sleep problems"
		Me.icd_f51CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f51CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f51CheckEdit.TabIndex = 102
		'
		'icd_f52CheckEdit
		'
		Me.icd_f52CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f52", True))
		Me.icd_f52CheckEdit.Location = New System.Drawing.Point(24, 253)
		Me.icd_f52CheckEdit.Name = "icd_f52CheckEdit"
		Me.icd_f52CheckEdit.Properties.Caption = "F52 Sexual disorders"
		Me.icd_f52CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f52CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f52CheckEdit.TabIndex = 103
		'
		'icd_f90CheckEdit
		'
		Me.icd_f90CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f90", True))
		Me.icd_f90CheckEdit.Location = New System.Drawing.Point(24, 276)
		Me.icd_f90CheckEdit.Name = "icd_f90CheckEdit"
		Me.icd_f90CheckEdit.Properties.Caption = "F90 Hyperkinetic (attention deficit) disorder"
		Me.icd_f90CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f90CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f90CheckEdit.TabIndex = 104
		'
		'icd_f91CheckEdit
		'
		Me.icd_f91CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f91", True))
		Me.icd_f91CheckEdit.Location = New System.Drawing.Point(24, 299)
		Me.icd_f91CheckEdit.Name = "icd_f91CheckEdit"
		Me.icd_f91CheckEdit.Properties.Caption = "F91 Conduct disorder"
		Me.icd_f91CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f91CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f91CheckEdit.TabIndex = 105
		'
		'icd_f98CheckEdit
		'
		Me.icd_f98CheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ReferralsBindingSource, "icd_f98", True))
		Me.icd_f98CheckEdit.Location = New System.Drawing.Point(24, 322)
		Me.icd_f98CheckEdit.Name = "icd_f98CheckEdit"
		Me.icd_f98CheckEdit.Properties.Caption = "F98 Enuresis"
		Me.icd_f98CheckEdit.Size = New System.Drawing.Size(633, 19)
		Me.icd_f98CheckEdit.StyleController = Me.DataLayoutControl1
		Me.icd_f98CheckEdit.TabIndex = 106
		'
		'ItemForThis
		'
		Me.ItemForThis.Control = Me.ThisTextEdit
		Me.ItemForThis.CustomizationFormText = "This"
		Me.ItemForThis.Location = New System.Drawing.Point(0, 0)
		Me.ItemForThis.Name = "ItemForThis"
		Me.ItemForThis.Size = New System.Drawing.Size(0, 0)
		Me.ItemForThis.Text = "This"
		Me.ItemForThis.TextSize = New System.Drawing.Size(50, 20)
		'
		'ItemForEAPReferralQtyRemaining
		'
		Me.ItemForEAPReferralQtyRemaining.Control = Me.EAPReferralQtyRemainingSpinEdit
		Me.ItemForEAPReferralQtyRemaining.CustomizationFormText = "EAP Referral Qty Remaining"
		Me.ItemForEAPReferralQtyRemaining.Location = New System.Drawing.Point(0, 0)
		Me.ItemForEAPReferralQtyRemaining.Name = "ItemForEAPReferralQtyRemaining"
		Me.ItemForEAPReferralQtyRemaining.Size = New System.Drawing.Size(0, 0)
		Me.ItemForEAPReferralQtyRemaining.Text = "EAP Referral Qty Remaining"
		Me.ItemForEAPReferralQtyRemaining.TextSize = New System.Drawing.Size(50, 20)
		'
		'ItemForReferralGUID
		'
		Me.ItemForReferralGUID.Control = Me.ReferralGUIDTextEdit
		Me.ItemForReferralGUID.CustomizationFormText = "Referral GUID"
		Me.ItemForReferralGUID.Location = New System.Drawing.Point(0, 238)
		Me.ItemForReferralGUID.Name = "ItemForReferralGUID"
		Me.ItemForReferralGUID.Size = New System.Drawing.Size(880, 30)
		Me.ItemForReferralGUID.Text = "Referral GUID"
		Me.ItemForReferralGUID.TextSize = New System.Drawing.Size(50, 20)
		'
		'ItemForInsuranceTypeID
		'
		Me.ItemForInsuranceTypeID.Control = Me.InsuranceTypeIDSpinEdit
		Me.ItemForInsuranceTypeID.CustomizationFormText = "Insurance Type ID"
		Me.ItemForInsuranceTypeID.Location = New System.Drawing.Point(0, 208)
		Me.ItemForInsuranceTypeID.Name = "ItemForInsuranceTypeID"
		Me.ItemForInsuranceTypeID.Size = New System.Drawing.Size(880, 30)
		Me.ItemForInsuranceTypeID.Text = "Insurance Type ID"
		Me.ItemForInsuranceTypeID.TextSize = New System.Drawing.Size(50, 20)
		'
		'LayoutControlItem19
		'
		Me.LayoutControlItem19.Control = Me.TextEdit2
		Me.LayoutControlItem19.CustomizationFormText = "Client"
		Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem19.Name = "ItemForClient!"
		Me.LayoutControlItem19.Size = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem19.Text = "Client"
		Me.LayoutControlItem19.TextSize = New System.Drawing.Size(50, 20)
		'
		'LayoutControlItem20
		'
		Me.LayoutControlItem20.Control = Me.TextEdit3
		Me.LayoutControlItem20.CustomizationFormText = "Client"
		Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem20.Name = "ItemForClient!Key"
		Me.LayoutControlItem20.Size = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem20.Text = "Client"
		Me.LayoutControlItem20.TextSize = New System.Drawing.Size(50, 20)
		'
		'LayoutControlItem12
		'
		Me.LayoutControlItem12.Control = Me.TextEdit1
		Me.LayoutControlItem12.CustomizationFormText = "Referrers"
		Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem12.Name = "ItemForReferrers!"
		Me.LayoutControlItem12.Size = New System.Drawing.Size(636, 24)
		Me.LayoutControlItem12.Text = "Referrers"
		Me.LayoutControlItem12.TextSize = New System.Drawing.Size(50, 20)
		'
		'ItemForReferrersReferrerFullName
		'
		Me.ItemForReferrersReferrerFullName.Control = Me.ReferrersReferrerFullNameTextEdit
		Me.ItemForReferrersReferrerFullName.CustomizationFormText = "Referrers Referrer Full Name"
		Me.ItemForReferrersReferrerFullName.Location = New System.Drawing.Point(0, 0)
		Me.ItemForReferrersReferrerFullName.Name = "ItemForReferrersReferrerFullName"
		Me.ItemForReferrersReferrerFullName.Size = New System.Drawing.Size(636, 24)
		Me.ItemForReferrersReferrerFullName.Text = "Referrers Referrer Full Name"
		Me.ItemForReferrersReferrerFullName.TextSize = New System.Drawing.Size(50, 20)
	End Sub

End Class

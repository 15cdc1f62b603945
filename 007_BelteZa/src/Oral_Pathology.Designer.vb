<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Oral_Pathology
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Oral_PathologyLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.pchkBruising = New DevExpress.XtraEditors.CheckEdit()
        Me.pchkPain = New DevExpress.XtraEditors.CheckEdit()
        Me.pchkInfection = New DevExpress.XtraEditors.CheckEdit()
        Me.pchkSwelling = New DevExpress.XtraEditors.CheckEdit()
        Me.pchkLNP = New DevExpress.XtraEditors.CheckEdit()
        Me.pchkBleeding = New DevExpress.XtraEditors.CheckEdit()
        Me.pchkIANP = New DevExpress.XtraEditors.CheckEdit()
        Me.pComplicationsDiscussedMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.BPCharacteristics = New DevExpress.XtraEditors.TextEdit()
        Me.BPSize = New DevExpress.XtraEditors.TextEdit()
        Me.BPTypeLesion = New DevExpress.XtraEditors.TextEdit()
        Me.BPLocation = New DevExpress.XtraEditors.TextEdit()
        Me.SPCharacteristics = New DevExpress.XtraEditors.TextEdit()
        Me.SPSize = New DevExpress.XtraEditors.TextEdit()
        Me.SPTypeLesion = New DevExpress.XtraEditors.TextEdit()
        Me.SPLocation = New DevExpress.XtraEditors.TextEdit()
        Me.pExaminationNeckMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.pDentalFindingsMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.pPathologySpecificHistoryMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.pMainComplaintMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.pOral_Perio1 = New BelteZa.Oral_Perio()
        Me.pOral_OcclusionClass1 = New BelteZa.Oral_OcclusionClass()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Oral_PathologyLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Oral_PathologyLayout.SuspendLayout()
        CType(Me.pchkBruising.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pchkPain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pchkInfection.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pchkSwelling.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pchkLNP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pchkBleeding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pchkIANP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pComplicationsDiscussedMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPCharacteristics.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPTypeLesion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SPCharacteristics.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SPSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SPTypeLesion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SPLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pExaminationNeckMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pDentalFindingsMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pPathologySpecificHistoryMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pMainComplaintMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Oral_PathologyLayout
        '
        Me.Oral_PathologyLayout.Controls.Add(Me.pchkBruising)
        Me.Oral_PathologyLayout.Controls.Add(Me.pchkPain)
        Me.Oral_PathologyLayout.Controls.Add(Me.pchkInfection)
        Me.Oral_PathologyLayout.Controls.Add(Me.pchkSwelling)
        Me.Oral_PathologyLayout.Controls.Add(Me.pchkLNP)
        Me.Oral_PathologyLayout.Controls.Add(Me.pchkBleeding)
        Me.Oral_PathologyLayout.Controls.Add(Me.pchkIANP)
        Me.Oral_PathologyLayout.Controls.Add(Me.pComplicationsDiscussedMemoEdit)
        Me.Oral_PathologyLayout.Controls.Add(Me.BPCharacteristics)
        Me.Oral_PathologyLayout.Controls.Add(Me.BPSize)
        Me.Oral_PathologyLayout.Controls.Add(Me.BPTypeLesion)
        Me.Oral_PathologyLayout.Controls.Add(Me.BPLocation)
        Me.Oral_PathologyLayout.Controls.Add(Me.SPCharacteristics)
        Me.Oral_PathologyLayout.Controls.Add(Me.SPSize)
        Me.Oral_PathologyLayout.Controls.Add(Me.SPTypeLesion)
        Me.Oral_PathologyLayout.Controls.Add(Me.SPLocation)
        Me.Oral_PathologyLayout.Controls.Add(Me.pExaminationNeckMemoEdit)
        Me.Oral_PathologyLayout.Controls.Add(Me.pDentalFindingsMemoEdit)
        Me.Oral_PathologyLayout.Controls.Add(Me.pOral_Perio1)
        Me.Oral_PathologyLayout.Controls.Add(Me.pOral_OcclusionClass1)
        Me.Oral_PathologyLayout.Controls.Add(Me.pPathologySpecificHistoryMemoEdit)
        Me.Oral_PathologyLayout.Controls.Add(Me.pMainComplaintMemoEdit)
        Me.Oral_PathologyLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Oral_PathologyLayout.Location = New System.Drawing.Point(0, 0)
        Me.Oral_PathologyLayout.Name = "Oral_PathologyLayout"
        Me.Oral_PathologyLayout.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.Oral_PathologyLayout.Root = Me.LayoutControlGroup1
        Me.Oral_PathologyLayout.Size = New System.Drawing.Size(920, 679)
        Me.Oral_PathologyLayout.TabIndex = 0
        Me.Oral_PathologyLayout.Text = "LayoutControl1"
        '
        'pchkBruising
        '
        Me.pchkBruising.Location = New System.Drawing.Point(821, 636)
        Me.pchkBruising.Name = "pchkBruising"
        Me.pchkBruising.Properties.Caption = "Bruising"
        Me.pchkBruising.Size = New System.Drawing.Size(75, 19)
        Me.pchkBruising.StyleController = Me.Oral_PathologyLayout
        Me.pchkBruising.TabIndex = 58
        '
        'pchkPain
        '
        Me.pchkPain.Location = New System.Drawing.Point(772, 636)
        Me.pchkPain.Name = "pchkPain"
        Me.pchkPain.Properties.Caption = "Pain"
        Me.pchkPain.Size = New System.Drawing.Size(45, 19)
        Me.pchkPain.StyleController = Me.Oral_PathologyLayout
        Me.pchkPain.TabIndex = 57
        '
        'pchkInfection
        '
        Me.pchkInfection.Location = New System.Drawing.Point(771, 613)
        Me.pchkInfection.Name = "pchkInfection"
        Me.pchkInfection.Properties.Caption = "Infection"
        Me.pchkInfection.Size = New System.Drawing.Size(125, 19)
        Me.pchkInfection.StyleController = Me.Oral_PathologyLayout
        Me.pchkInfection.TabIndex = 56
        '
        'pchkSwelling
        '
        Me.pchkSwelling.Location = New System.Drawing.Point(600, 636)
        Me.pchkSwelling.Name = "pchkSwelling"
        Me.pchkSwelling.Properties.Caption = "Swelling"
        Me.pchkSwelling.Size = New System.Drawing.Size(168, 19)
        Me.pchkSwelling.StyleController = Me.Oral_PathologyLayout
        Me.pchkSwelling.TabIndex = 55
        '
        'pchkLNP
        '
        Me.pchkLNP.Location = New System.Drawing.Point(600, 613)
        Me.pchkLNP.Name = "pchkLNP"
        Me.pchkLNP.Properties.Caption = "Lingual nerve paresthesia"
        Me.pchkLNP.Size = New System.Drawing.Size(167, 19)
        Me.pchkLNP.StyleController = Me.Oral_PathologyLayout
        Me.pchkLNP.TabIndex = 54
        '
        'pchkBleeding
        '
        Me.pchkBleeding.Location = New System.Drawing.Point(406, 636)
        Me.pchkBleeding.Name = "pchkBleeding"
        Me.pchkBleeding.Properties.Caption = "Bleeding"
        Me.pchkBleeding.Size = New System.Drawing.Size(190, 19)
        Me.pchkBleeding.StyleController = Me.Oral_PathologyLayout
        Me.pchkBleeding.TabIndex = 49
        '
        'pchkIANP
        '
        Me.pchkIANP.Location = New System.Drawing.Point(406, 613)
        Me.pchkIANP.Name = "pchkIANP"
        Me.pchkIANP.Properties.Caption = "Inferior alveolar nerve parasthesia"
        Me.pchkIANP.Size = New System.Drawing.Size(190, 19)
        Me.pchkIANP.StyleController = Me.Oral_PathologyLayout
        Me.pchkIANP.TabIndex = 49
        '
        'pComplicationsDiscussedMemoEdit
        '
        Me.pComplicationsDiscussedMemoEdit.Location = New System.Drawing.Point(176, 613)
        Me.pComplicationsDiscussedMemoEdit.Name = "pComplicationsDiscussedMemoEdit"
        Me.pComplicationsDiscussedMemoEdit.Size = New System.Drawing.Size(226, 42)
        Me.pComplicationsDiscussedMemoEdit.StyleController = Me.Oral_PathologyLayout
        Me.pComplicationsDiscussedMemoEdit.TabIndex = 41
        '
        'BPCharacteristics
        '
        Me.BPCharacteristics.Location = New System.Drawing.Point(188, 577)
        Me.BPCharacteristics.Name = "BPCharacteristics"
        Me.BPCharacteristics.Size = New System.Drawing.Size(696, 20)
        Me.BPCharacteristics.StyleController = Me.Oral_PathologyLayout
        Me.BPCharacteristics.TabIndex = 20
        '
        'BPSize
        '
        Me.BPSize.Location = New System.Drawing.Point(188, 553)
        Me.BPSize.Name = "BPSize"
        Me.BPSize.Size = New System.Drawing.Size(696, 20)
        Me.BPSize.StyleController = Me.Oral_PathologyLayout
        Me.BPSize.TabIndex = 19
        '
        'BPTypeLesion
        '
        Me.BPTypeLesion.Location = New System.Drawing.Point(188, 529)
        Me.BPTypeLesion.Name = "BPTypeLesion"
        Me.BPTypeLesion.Size = New System.Drawing.Size(696, 20)
        Me.BPTypeLesion.StyleController = Me.Oral_PathologyLayout
        Me.BPTypeLesion.TabIndex = 18
        '
        'BPLocation
        '
        Me.BPLocation.Location = New System.Drawing.Point(188, 505)
        Me.BPLocation.Name = "BPLocation"
        Me.BPLocation.Size = New System.Drawing.Size(696, 20)
        Me.BPLocation.StyleController = Me.Oral_PathologyLayout
        Me.BPLocation.TabIndex = 17
        '
        'SPCharacteristics
        '
        Me.SPCharacteristics.Location = New System.Drawing.Point(188, 437)
        Me.SPCharacteristics.Name = "SPCharacteristics"
        Me.SPCharacteristics.Size = New System.Drawing.Size(696, 20)
        Me.SPCharacteristics.StyleController = Me.Oral_PathologyLayout
        Me.SPCharacteristics.TabIndex = 16
        '
        'SPSize
        '
        Me.SPSize.Location = New System.Drawing.Point(188, 413)
        Me.SPSize.Name = "SPSize"
        Me.SPSize.Size = New System.Drawing.Size(696, 20)
        Me.SPSize.StyleController = Me.Oral_PathologyLayout
        Me.SPSize.TabIndex = 15
        '
        'SPTypeLesion
        '
        Me.SPTypeLesion.Location = New System.Drawing.Point(188, 389)
        Me.SPTypeLesion.Name = "SPTypeLesion"
        Me.SPTypeLesion.Size = New System.Drawing.Size(696, 20)
        Me.SPTypeLesion.StyleController = Me.Oral_PathologyLayout
        Me.SPTypeLesion.TabIndex = 14
        '
        'SPLocation
        '
        Me.SPLocation.Location = New System.Drawing.Point(188, 365)
        Me.SPLocation.Name = "SPLocation"
        Me.SPLocation.Size = New System.Drawing.Size(696, 20)
        Me.SPLocation.StyleController = Me.Oral_PathologyLayout
        Me.SPLocation.TabIndex = 13
        '
        'pExaminationNeckMemoEdit
        '
        Me.pExaminationNeckMemoEdit.Location = New System.Drawing.Point(614, 191)
        Me.pExaminationNeckMemoEdit.Name = "pExaminationNeckMemoEdit"
        Me.pExaminationNeckMemoEdit.Size = New System.Drawing.Size(282, 138)
        Me.pExaminationNeckMemoEdit.StyleController = Me.Oral_PathologyLayout
        Me.pExaminationNeckMemoEdit.TabIndex = 12
        '
        'pDentalFindingsMemoEdit
        '
        Me.pDentalFindingsMemoEdit.Location = New System.Drawing.Point(176, 191)
        Me.pDentalFindingsMemoEdit.Name = "pDentalFindingsMemoEdit"
        Me.pDentalFindingsMemoEdit.Size = New System.Drawing.Size(282, 138)
        Me.pDentalFindingsMemoEdit.StyleController = Me.Oral_PathologyLayout
        Me.pDentalFindingsMemoEdit.TabIndex = 11
        '
        'pPathologySpecificHistoryMemoEdit
        '
        Me.pPathologySpecificHistoryMemoEdit.Location = New System.Drawing.Point(462, 30)
        Me.pPathologySpecificHistoryMemoEdit.Name = "pPathologySpecificHistoryMemoEdit"
        Me.pPathologySpecificHistoryMemoEdit.Size = New System.Drawing.Size(446, 97)
        Me.pPathologySpecificHistoryMemoEdit.StyleController = Me.Oral_PathologyLayout
        Me.pPathologySpecificHistoryMemoEdit.TabIndex = 7
        '
        'pMainComplaintMemoEdit
        '
        Me.pMainComplaintMemoEdit.Location = New System.Drawing.Point(12, 30)
        Me.pMainComplaintMemoEdit.Name = "pMainComplaintMemoEdit"
        Me.pMainComplaintMemoEdit.Size = New System.Drawing.Size(446, 97)
        Me.pMainComplaintMemoEdit.StyleController = Me.Oral_PathologyLayout
        Me.pMainComplaintMemoEdit.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroup2, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(920, 679)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CustomizationFormText = "Examination"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlItem15, Me.LayoutControlItem5, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(900, 540)
        Me.LayoutControlGroup2.Text = "Examination"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CustomizationFormText = "Soft tissue pathology"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 170)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(876, 140)
        Me.LayoutControlGroup3.Text = "Soft tissue pathology"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.CustomizationFormText = "Bone pathology"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 310)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(876, 140)
        Me.LayoutControlGroup4.Text = "Bone pathology"
        '
        'pOral_Perio1
        '
        Me.pOral_Perio1.EditValue = 0
        Me.pOral_Perio1.Location = New System.Drawing.Point(614, 163)
        Me.pOral_Perio1.Name = "pOral_Perio1"
        Me.pOral_Perio1.Size = New System.Drawing.Size(282, 24)
        Me.pOral_Perio1.TabIndex = 9
        '
        'pOral_OcclusionClass1
        '
        Me.pOral_OcclusionClass1.EditValue = 0
        Me.pOral_OcclusionClass1.Location = New System.Drawing.Point(176, 163)
        Me.pOral_OcclusionClass1.Name = "pOral_OcclusionClass1"
        Me.pOral_OcclusionClass1.Size = New System.Drawing.Size(282, 24)
        Me.pOral_OcclusionClass1.TabIndex = 8
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.pMainComplaintMemoEdit
        Me.LayoutControlItem1.CustomizationFormText = "Main Complaint"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(450, 119)
        Me.LayoutControlItem1.Text = "Main Complaint"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.pOral_OcclusionClass1
        Me.LayoutControlItem3.CustomizationFormText = "Occlusion Class"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(438, 28)
        Me.LayoutControlItem3.Text = "Occlusion Class"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.pOral_Perio1
        Me.LayoutControlItem4.CustomizationFormText = "Perio"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(438, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(438, 28)
        Me.LayoutControlItem4.Text = "Perio"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.pDentalFindingsMemoEdit
        Me.LayoutControlItem6.CustomizationFormText = "Dental Findings"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(438, 142)
        Me.LayoutControlItem6.Text = "Dental Findings"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SPLocation
        Me.LayoutControlItem7.CustomizationFormText = "Location"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(852, 24)
        Me.LayoutControlItem7.Text = "Location"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.SPTypeLesion
        Me.LayoutControlItem8.CustomizationFormText = "Type lesion"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(852, 24)
        Me.LayoutControlItem8.Text = "Type lesion"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.SPSize
        Me.LayoutControlItem9.CustomizationFormText = "Size"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(852, 24)
        Me.LayoutControlItem9.Text = "Size"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SPCharacteristics
        Me.LayoutControlItem10.CustomizationFormText = "Characteristics"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(852, 24)
        Me.LayoutControlItem10.Text = "Characteristics"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BPLocation
        Me.LayoutControlItem11.CustomizationFormText = "Location"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(852, 24)
        Me.LayoutControlItem11.Text = "Location"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BPTypeLesion
        Me.LayoutControlItem12.CustomizationFormText = "Type lesion"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(852, 24)
        Me.LayoutControlItem12.Text = "Type lesion"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BPSize
        Me.LayoutControlItem13.CustomizationFormText = "Size"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(852, 24)
        Me.LayoutControlItem13.Text = "Size"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BPCharacteristics
        Me.LayoutControlItem14.CustomizationFormText = "Characterisitics"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(852, 24)
        Me.LayoutControlItem14.Text = "Characterisitics"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.pComplicationsDiscussedMemoEdit
        Me.LayoutControlItem15.CustomizationFormText = "Complications discussed"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 450)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(382, 46)
        Me.LayoutControlItem15.Text = "Complications discussed"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.pExaminationNeckMemoEdit
        Me.LayoutControlItem5.CustomizationFormText = "Examination of the neck"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(438, 28)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(438, 142)
        Me.LayoutControlItem5.Text = "Examination of the neck"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.pchkIANP
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(382, 450)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(194, 23)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.pchkBleeding
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(382, 473)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(194, 23)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.pchkLNP
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(576, 450)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(171, 23)
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.pchkSwelling
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(576, 473)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(172, 23)
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.pchkInfection
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(747, 450)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(129, 23)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.pchkPain
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(748, 473)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(49, 23)
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.pchkBruising
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(797, 473)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(79, 23)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.pPathologySpecificHistoryMemoEdit
        Me.LayoutControlItem2.CustomizationFormText = "Pathology Specific History"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(450, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(450, 119)
        Me.LayoutControlItem2.Text = "Pathology Specific History"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(147, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'Oral_Pathology
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Oral_PathologyLayout)
        Me.Name = "Oral_Pathology"
        Me.Size = New System.Drawing.Size(920, 679)
        CType(Me.Oral_PathologyLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Oral_PathologyLayout.ResumeLayout(False)
        CType(Me.pchkBruising.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pchkPain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pchkInfection.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pchkSwelling.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pchkLNP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pchkBleeding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pchkIANP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pComplicationsDiscussedMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPCharacteristics.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPTypeLesion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SPCharacteristics.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SPSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SPTypeLesion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SPLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pExaminationNeckMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pDentalFindingsMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pPathologySpecificHistoryMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pMainComplaintMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Oral_PathologyLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents pPathologySpecificHistoryMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents pMainComplaintMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pExaminationNeckMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents pDentalFindingsMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents pOral_Perio1 As Oral_Perio
    Friend WithEvents pOral_OcclusionClass1 As Oral_OcclusionClass
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SPCharacteristics As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SPSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SPTypeLesion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SPLocation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BPCharacteristics As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BPSize As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BPTypeLesion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BPLocation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pComplicationsDiscussedMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pchkIANP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pchkBleeding As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pchkLNP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pchkSwelling As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pchkInfection As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pchkPain As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pchkBruising As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
End Class

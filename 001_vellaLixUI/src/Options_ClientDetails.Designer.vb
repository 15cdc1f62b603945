Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options_ClientDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options_ClientDetails))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkAllowMultipleCurrentReferrals = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.btnRestoreLayoutFromFile = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSavePracticeLayout = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.btnResetLayoutToDefault = New DevExpress.XtraEditors.SimpleButton()
        Me.rgrpLayoutSource = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.sbGenerateSLK = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDateTimeInsertionTemplate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.sbAllocateClientIDs = New DevExpress.XtraEditors.SimpleButton()
        Me.chkShowBodyChart = New DevExpress.XtraEditors.CheckEdit()
        Me.btnBodyChart = New DevExpress.XtraEditors.ButtonEdit()
        Me.tePreview = New DevExpress.XtraEditors.TextEdit()
        Me.teFormat = New DevExpress.XtraEditors.TextEdit()
        Me.teLastClientIDNumber = New DevExpress.XtraEditors.SpinEdit()
        Me.seDigits = New DevExpress.XtraEditors.SpinEdit()
        Me.chkShowClientImage = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIncludeInactiveClientsInClientList = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLastFirstName = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowClientDetailsOnStart = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OptionsErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkAllowMultipleCurrentReferrals.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.rgrpLayoutSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateTimeInsertionTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowBodyChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBodyChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tePreview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teLastClientIDNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seDigits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowClientImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncludeInactiveClientsInClientList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLastFirstName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowClientDetailsOnStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.chkAllowMultipleCurrentReferrals)
        Me.LayoutControl1.Controls.Add(Me.GroupControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSavePracticeLayout)
        Me.LayoutControl1.Controls.Add(Me.GroupControl3)
        Me.LayoutControl1.Controls.Add(Me.rgrpLayoutSource)
        Me.LayoutControl1.Controls.Add(Me.LabelControl19)
        Me.LayoutControl1.Controls.Add(Me.sbGenerateSLK)
        Me.LayoutControl1.Controls.Add(Me.txtDateTimeInsertionTemplate)
        Me.LayoutControl1.Controls.Add(Me.LabelControl4)
        Me.LayoutControl1.Controls.Add(Me.sbAllocateClientIDs)
        Me.LayoutControl1.Controls.Add(Me.chkShowBodyChart)
        Me.LayoutControl1.Controls.Add(Me.btnBodyChart)
        Me.LayoutControl1.Controls.Add(Me.tePreview)
        Me.LayoutControl1.Controls.Add(Me.teFormat)
        Me.LayoutControl1.Controls.Add(Me.teLastClientIDNumber)
        Me.LayoutControl1.Controls.Add(Me.seDigits)
        Me.LayoutControl1.Controls.Add(Me.chkShowClientImage)
        Me.LayoutControl1.Controls.Add(Me.chkIncludeInactiveClientsInClientList)
        Me.LayoutControl1.Controls.Add(Me.chkLastFirstName)
        Me.LayoutControl1.Controls.Add(Me.chkShowClientDetailsOnStart)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(696, 453, 450, 400))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(542, 634)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkAllowMultipleCurrentReferrals
        '
        Me.chkAllowMultipleCurrentReferrals.Location = New System.Drawing.Point(273, 58)
        Me.chkAllowMultipleCurrentReferrals.Name = "chkAllowMultipleCurrentReferrals"
        Me.chkAllowMultipleCurrentReferrals.Properties.Caption = "Allow multiple current referrals"
        Me.chkAllowMultipleCurrentReferrals.Size = New System.Drawing.Size(257, 19)
        Me.chkAllowMultipleCurrentReferrals.StyleController = Me.LayoutControl1
        Me.chkAllowMultipleCurrentReferrals.TabIndex = 42
        Me.chkAllowMultipleCurrentReferrals.ToolTip = resources.GetString("chkAllowMultipleCurrentReferrals.ToolTip")
        Me.chkAllowMultipleCurrentReferrals.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.chkAllowMultipleCurrentReferrals.ToolTipTitle = "Allowing multiple Current (Active) Referrals"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl13)
        Me.GroupControl2.Controls.Add(Me.btnRestoreLayoutFromFile)
        Me.GroupControl2.Location = New System.Drawing.Point(273, 309)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(245, 92)
        Me.GroupControl2.TabIndex = 19
        Me.GroupControl2.Text = "Restore from saved file"
        '
        'LabelControl13
        '
        Me.LabelControl13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl13.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.Location = New System.Drawing.Point(5, 55)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(235, 32)
        Me.LabelControl13.TabIndex = 20
        Me.LabelControl13.Text = "Select a previously saved layout and apply it to your Client Details form."
        '
        'btnRestoreLayoutFromFile
        '
        Me.btnRestoreLayoutFromFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestoreLayoutFromFile.Location = New System.Drawing.Point(5, 24)
        Me.btnRestoreLayoutFromFile.Name = "btnRestoreLayoutFromFile"
        Me.btnRestoreLayoutFromFile.Size = New System.Drawing.Size(235, 25)
        Me.btnRestoreLayoutFromFile.TabIndex = 18
        Me.btnRestoreLayoutFromFile.Text = "Restore Client Layout from file..."
        '
        'btnSavePracticeLayout
        '
        Me.btnSavePracticeLayout.Appearance.Options.UseTextOptions = True
        Me.btnSavePracticeLayout.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnSavePracticeLayout.Enabled = False
        Me.btnSavePracticeLayout.Image = My.Resources.Resources.Save16
        Me.btnSavePracticeLayout.Location = New System.Drawing.Point(24, 278)
        Me.btnSavePracticeLayout.Name = "btnSavePracticeLayout"
        Me.btnSavePracticeLayout.Size = New System.Drawing.Size(494, 27)
        Me.btnSavePracticeLayout.StyleController = Me.LayoutControl1
        Me.btnSavePracticeLayout.TabIndex = 22
        Me.btnSavePracticeLayout.Text = "Save Practice Layout to Network (Admin password required)"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.btnResetLayoutToDefault)
        Me.GroupControl3.Location = New System.Drawing.Point(24, 309)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(245, 92)
        Me.GroupControl3.TabIndex = 20
        Me.GroupControl3.Text = "Client Details Layout - Reset"
        '
        'LabelControl12
        '
        Me.LabelControl12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl12.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl12.AutoEllipsis = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.Location = New System.Drawing.Point(12, 55)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(232, 32)
        Me.LabelControl12.TabIndex = 19
        Me.LabelControl12.Text = "Reset your Layout to the original one supplied with vellaLix."
        '
        'btnResetLayoutToDefault
        '
        Me.btnResetLayoutToDefault.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResetLayoutToDefault.Location = New System.Drawing.Point(12, 24)
        Me.btnResetLayoutToDefault.Name = "btnResetLayoutToDefault"
        Me.btnResetLayoutToDefault.Size = New System.Drawing.Size(228, 25)
        Me.btnResetLayoutToDefault.TabIndex = 18
        Me.btnResetLayoutToDefault.Text = "Reset Client Layout to Default..."
        '
        'rgrpLayoutSource
        '
        Me.rgrpLayoutSource.EditValue = 0
        Me.rgrpLayoutSource.Location = New System.Drawing.Point(24, 244)
        Me.rgrpLayoutSource.Name = "rgrpLayoutSource"
        Me.rgrpLayoutSource.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Use Personal layout"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Use Practice Layout (Network Version Only)")})
        Me.rgrpLayoutSource.Size = New System.Drawing.Size(494, 30)
        Me.rgrpLayoutSource.StyleController = Me.LayoutControl1
        Me.rgrpLayoutSource.TabIndex = 21
        '
        'LabelControl19
        '
        Me.LabelControl19.AllowHtmlString = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelControl19.Location = New System.Drawing.Point(24, 540)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(256, 34)
        Me.LabelControl19.StyleController = Me.LayoutControl1
        Me.LabelControl19.TabIndex = 9
        Me.LabelControl19.Text = "Statistical Linkage Key (Used by Psychology Practice submitting reports to ATAPS " & _
    "(<href=ataps-mds.net>ataps-mds.net</href>):"
        Me.LabelControl19.UseMnemonic = False
        '
        'sbGenerateSLK
        '
        Me.sbGenerateSLK.Image = My.Resources.Resources.info_16
        Me.sbGenerateSLK.Location = New System.Drawing.Point(284, 540)
        Me.sbGenerateSLK.Name = "sbGenerateSLK"
        Me.sbGenerateSLK.Size = New System.Drawing.Size(234, 34)
        Me.sbGenerateSLK.StyleController = Me.LayoutControl1
        Me.sbGenerateSLK.TabIndex = 10
        Me.sbGenerateSLK.Text = "Generate Client SLK's"
        '
        'txtDateTimeInsertionTemplate
        '
        Me.txtDateTimeInsertionTemplate.EditValue = "********** {0} **********"
        Me.txtDateTimeInsertionTemplate.Location = New System.Drawing.Point(24, 178)
        Me.txtDateTimeInsertionTemplate.Name = "txtDateTimeInsertionTemplate"
        Me.txtDateTimeInsertionTemplate.Size = New System.Drawing.Size(494, 20)
        Me.txtDateTimeInsertionTemplate.StyleController = Me.LayoutControl1
        Me.txtDateTimeInsertionTemplate.TabIndex = 24
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(24, 135)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(494, 39)
        Me.LabelControl4.StyleController = Me.LayoutControl1
        Me.LabelControl4.TabIndex = 25
        Me.LabelControl4.Text = resources.GetString("LabelControl4.Text")
        '
        'sbAllocateClientIDs
        '
        Me.sbAllocateClientIDs.Image = My.Resources.Resources.info_16
        Me.sbAllocateClientIDs.Location = New System.Drawing.Point(284, 505)
        Me.sbAllocateClientIDs.Name = "sbAllocateClientIDs"
        Me.sbAllocateClientIDs.Size = New System.Drawing.Size(234, 31)
        Me.sbAllocateClientIDs.StyleController = Me.LayoutControl1
        Me.sbAllocateClientIDs.TabIndex = 8
        Me.sbAllocateClientIDs.Text = "Allocate Client ID's"
        '
        'chkShowBodyChart
        '
        Me.chkShowBodyChart.Location = New System.Drawing.Point(12, 58)
        Me.chkShowBodyChart.Name = "chkShowBodyChart"
        Me.chkShowBodyChart.Properties.Caption = "Show Body Chart"
        Me.chkShowBodyChart.Size = New System.Drawing.Size(257, 19)
        Me.chkShowBodyChart.StyleController = Me.LayoutControl1
        Me.chkShowBodyChart.TabIndex = 41
        '
        'btnBodyChart
        '
        Me.btnBodyChart.Location = New System.Drawing.Point(140, 81)
        Me.btnBodyChart.Name = "btnBodyChart"
        Me.btnBodyChart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnBodyChart.Size = New System.Drawing.Size(390, 20)
        Me.btnBodyChart.StyleController = Me.LayoutControl1
        Me.btnBodyChart.TabIndex = 39
        '
        'tePreview
        '
        Me.tePreview.EditValue = "MP-0001"
        Me.tePreview.Location = New System.Drawing.Point(412, 447)
        Me.tePreview.Name = "tePreview"
        Me.tePreview.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.tePreview.Properties.Appearance.Options.UseFont = True
        Me.tePreview.Properties.Appearance.Options.UseTextOptions = True
        Me.tePreview.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tePreview.Properties.ReadOnly = True
        Me.tePreview.Size = New System.Drawing.Size(106, 30)
        Me.tePreview.StyleController = Me.LayoutControl1
        Me.tePreview.TabIndex = 5
        '
        'teFormat
        '
        Me.teFormat.EditValue = "MP-{0}"
        Me.teFormat.Location = New System.Drawing.Point(152, 452)
        Me.teFormat.Name = "teFormat"
        Me.teFormat.Properties.Appearance.Options.UseTextOptions = True
        Me.teFormat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.teFormat.Properties.Mask.EditMask = "{0}"
        Me.teFormat.Size = New System.Drawing.Size(128, 20)
        Me.teFormat.StyleController = Me.LayoutControl1
        Me.teFormat.TabIndex = 4
        '
        'teLastClientIDNumber
        '
        Me.teLastClientIDNumber.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.teLastClientIDNumber.Location = New System.Drawing.Point(412, 481)
        Me.teLastClientIDNumber.Name = "teLastClientIDNumber"
        Me.teLastClientIDNumber.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.teLastClientIDNumber.Properties.Appearance.Options.UseFont = True
        Me.teLastClientIDNumber.Properties.Appearance.Options.UseTextOptions = True
        Me.teLastClientIDNumber.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.teLastClientIDNumber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.teLastClientIDNumber.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.teLastClientIDNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.teLastClientIDNumber.Properties.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.teLastClientIDNumber.Size = New System.Drawing.Size(106, 20)
        Me.teLastClientIDNumber.StyleController = Me.LayoutControl1
        Me.teLastClientIDNumber.TabIndex = 0
        '
        'seDigits
        '
        Me.seDigits.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.seDigits.Location = New System.Drawing.Point(152, 481)
        Me.seDigits.Name = "seDigits"
        Me.seDigits.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.seDigits.Properties.Appearance.Options.UseFont = True
        Me.seDigits.Properties.Appearance.Options.UseTextOptions = True
        Me.seDigits.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.seDigits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.seDigits.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.seDigits.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.seDigits.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.seDigits.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.seDigits.Size = New System.Drawing.Size(128, 20)
        Me.seDigits.StyleController = Me.LayoutControl1
        Me.seDigits.TabIndex = 7
        '
        'chkShowClientImage
        '
        Me.chkShowClientImage.Location = New System.Drawing.Point(273, 35)
        Me.chkShowClientImage.Name = "chkShowClientImage"
        Me.chkShowClientImage.Properties.Caption = "Show Client Picture (where available)"
        Me.chkShowClientImage.Size = New System.Drawing.Size(257, 19)
        Me.chkShowClientImage.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Show Client Picture"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "If checked and a Clients picture has been added to their profile, the image will " & _
    "be displayed in both the Client Details section and the Appointment Book tooltip"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.chkShowClientImage.SuperTip = SuperToolTip1
        Me.chkShowClientImage.TabIndex = 35
        Me.chkShowClientImage.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkIncludeInactiveClientsInClientList
        '
        Me.chkIncludeInactiveClientsInClientList.EditValue = True
        Me.chkIncludeInactiveClientsInClientList.Location = New System.Drawing.Point(12, 35)
        Me.chkIncludeInactiveClientsInClientList.Name = "chkIncludeInactiveClientsInClientList"
        Me.chkIncludeInactiveClientsInClientList.Properties.Caption = "Include Inactive Clients in Client list"
        Me.chkIncludeInactiveClientsInClientList.Size = New System.Drawing.Size(257, 19)
        Me.chkIncludeInactiveClientsInClientList.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Appearance.Image = My.Resources.Resources.information
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Image = My.Resources.Resources.information
        ToolTipTitleItem2.Text = "Include Inactive Clients in Client list"
        ToolTipItem2.LeftIndent = 6
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.chkIncludeInactiveClientsInClientList.SuperTip = SuperToolTip2
        Me.chkIncludeInactiveClientsInClientList.TabIndex = 33
        '
        'chkLastFirstName
        '
        Me.chkLastFirstName.Location = New System.Drawing.Point(273, 12)
        Me.chkLastFirstName.Name = "chkLastFirstName"
        Me.chkLastFirstName.Properties.Caption = "Show Client List in ""Last Name, First Name"" order"
        Me.chkLastFirstName.Size = New System.Drawing.Size(257, 19)
        Me.chkLastFirstName.StyleController = Me.LayoutControl1
        Me.chkLastFirstName.TabIndex = 34
        '
        'chkShowClientDetailsOnStart
        '
        Me.chkShowClientDetailsOnStart.Location = New System.Drawing.Point(12, 12)
        Me.chkShowClientDetailsOnStart.Name = "chkShowClientDetailsOnStart"
        Me.chkShowClientDetailsOnStart.Properties.Caption = "Show Client Details form on Startup"
        Me.chkShowClientDetailsOnStart.Size = New System.Drawing.Size(257, 19)
        Me.chkShowClientDetailsOnStart.StyleController = Me.LayoutControl1
        Me.chkShowClientDetailsOnStart.TabIndex = 32
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem10, Me.LayoutControlItem8, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlItem9, Me.LayoutControlItem7, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(542, 634)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkShowBodyChart
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(261, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnBodyChart
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(182, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(522, 24)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Default Body Chart Image"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkShowClientDetailsOnStart
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(261, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkIncludeInactiveClientsInClientList
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(261, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem11})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(522, 109)
        Me.LayoutControlGroup2.Text = "Date/time Insertion Template"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl4
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(498, 43)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtDateTimeInsertionTemplate
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 43)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(54, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(498, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem17, Me.EmptySpaceItem2, Me.LayoutControlItem15, Me.LayoutControlItem14, Me.LayoutControlItem12, Me.LayoutControlItem6, Me.LayoutControlItem13, Me.EmptySpaceItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 405)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(522, 209)
        Me.LayoutControlGroup3.Text = "Client ID Formatting"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.sbGenerateSLK
        Me.LayoutControlItem16.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem16.Location = New System.Drawing.Point(260, 93)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(132, 26)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(238, 38)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        Me.LayoutControlItem16.TrimClientAreaToControl = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.LabelControl19
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 38)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(14, 38)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(260, 38)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 35)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 35)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(260, 35)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.sbAllocateClientIDs
        Me.LayoutControlItem15.Location = New System.Drawing.Point(260, 58)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(119, 26)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(238, 35)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.teLastClientIDNumber
        Me.LayoutControlItem14.Location = New System.Drawing.Point(260, 34)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(182, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(238, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Last Number"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.tePreview
        Me.LayoutControlItem12.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(182, 34)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(238, 34)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Preview:"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.teFormat
        Me.LayoutControlItem6.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(260, 34)
        Me.LayoutControlItem6.Text = "Format:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(125, 13)
        Me.LayoutControlItem6.TrimClientAreaToControl = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.seDigits
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(182, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(260, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "# of Digits"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(125, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 131)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(498, 36)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem19, Me.LayoutControlItem18, Me.LayoutControlItem20})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 202)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(522, 203)
        Me.LayoutControlGroup4.Text = "Client Details Layout"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.rgrpLayoutSource
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(54, 29)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(498, 34)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        Me.LayoutControlItem4.TrimClientAreaToControl = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.GroupControl3
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 96)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(5, 96)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(249, 96)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        Me.LayoutControlItem19.TrimClientAreaToControl = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnSavePracticeLayout
        Me.LayoutControlItem18.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(325, 31)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(498, 31)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        Me.LayoutControlItem18.TrimClientAreaToControl = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.GroupControl2
        Me.LayoutControlItem20.Location = New System.Drawing.Point(249, 65)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(249, 96)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        Me.LayoutControlItem20.TrimClientAreaToControl = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkLastFirstName
        Me.LayoutControlItem9.Location = New System.Drawing.Point(261, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(261, 23)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkShowClientImage
        Me.LayoutControlItem7.Location = New System.Drawing.Point(261, 23)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(261, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkAllowMultipleCurrentReferrals
        Me.LayoutControlItem5.Location = New System.Drawing.Point(261, 46)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(261, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'OptionsErrorProvider
        '
        Me.OptionsErrorProvider.ContainerControl = Me
        '
        'Options_ClientDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Options_ClientDetails"
        Me.Size = New System.Drawing.Size(542, 634)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkAllowMultipleCurrentReferrals.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.rgrpLayoutSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateTimeInsertionTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowBodyChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBodyChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tePreview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teLastClientIDNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seDigits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowClientImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncludeInactiveClientsInClientList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLastFirstName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowClientDetailsOnStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chkShowBodyChart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnBodyChart As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents sbGenerateSLK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sbAllocateClientIDs As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tePreview As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teFormat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teLastClientIDNumber As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seDigits As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnSavePracticeLayout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rgrpLayoutSource As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnRestoreLayoutFromFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnResetLayoutToDefault As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDateTimeInsertionTemplate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkShowClientImage As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIncludeInactiveClientsInClientList As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLastFirstName As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowClientDetailsOnStart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OptionsErrorProvider As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents chkAllowMultipleCurrentReferrals As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace

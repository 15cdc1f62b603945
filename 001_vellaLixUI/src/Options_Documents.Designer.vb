Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Options_Documents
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options_Documents))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtSpellCheckDictionaryLocation = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtTemplateLocation = New DevExpress.XtraEditors.ButtonEdit()
        Me.labelDateFormatExample = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.cbeDefaultDateFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSyncDocs = New DevExpress.XtraEditors.CheckEdit()
        Me.tmeSyncDocs = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cbePreferredExcelSaveType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cbPreferredDocType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkUploadFilesOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDocumentStorageNetwork = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtDocumentStorageLocal = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtDefaultFileSaveLocation = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtSpellCheckDictionaryLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTemplateLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeDefaultDateFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSyncDocs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tmeSyncDocs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbePreferredExcelSaveType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPreferredDocType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUploadFilesOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocumentStorageNetwork.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocumentStorageLocal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDefaultFileSaveLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtSpellCheckDictionaryLocation)
        Me.LayoutControl1.Controls.Add(Me.txtTemplateLocation)
        Me.LayoutControl1.Controls.Add(Me.labelDateFormatExample)
        Me.LayoutControl1.Controls.Add(Me.LabelControl24)
        Me.LayoutControl1.Controls.Add(Me.cbeDefaultDateFormat)
        Me.LayoutControl1.Controls.Add(Me.LabelControl15)
        Me.LayoutControl1.Controls.Add(Me.chkSyncDocs)
        Me.LayoutControl1.Controls.Add(Me.tmeSyncDocs)
        Me.LayoutControl1.Controls.Add(Me.LabelControl5)
        Me.LayoutControl1.Controls.Add(Me.cbePreferredExcelSaveType)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.cbPreferredDocType)
        Me.LayoutControl1.Controls.Add(Me.chkUploadFilesOnly)
        Me.LayoutControl1.Controls.Add(Me.LabelControl17)
        Me.LayoutControl1.Controls.Add(Me.LabelControl10)
        Me.LayoutControl1.Controls.Add(Me.LabelControl9)
        Me.LayoutControl1.Controls.Add(Me.txtDocumentStorageNetwork)
        Me.LayoutControl1.Controls.Add(Me.txtDocumentStorageLocal)
        Me.LayoutControl1.Controls.Add(Me.txtDefaultFileSaveLocation)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1650, 1777)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtSpellCheckDictionaryLocation
        '
        Me.txtSpellCheckDictionaryLocation.Location = New System.Drawing.Point(412, 1249)
        Me.txtSpellCheckDictionaryLocation.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.txtSpellCheckDictionaryLocation.Name = "txtSpellCheckDictionaryLocation"
        Me.txtSpellCheckDictionaryLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtSpellCheckDictionaryLocation.Size = New System.Drawing.Size(1208, 42)
        Me.txtSpellCheckDictionaryLocation.StyleController = Me.LayoutControl1
        Me.txtSpellCheckDictionaryLocation.TabIndex = 62
        '
        'txtTemplateLocation
        '
        Me.txtTemplateLocation.Location = New System.Drawing.Point(412, 1197)
        Me.txtTemplateLocation.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.txtTemplateLocation.Name = "txtTemplateLocation"
        Me.txtTemplateLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtTemplateLocation.Size = New System.Drawing.Size(1208, 42)
        Me.txtTemplateLocation.StyleController = Me.LayoutControl1
        Me.txtTemplateLocation.TabIndex = 59
        '
        'labelDateFormatExample
        '
        Me.labelDateFormatExample.Location = New System.Drawing.Point(30, 1125)
        Me.labelDateFormatExample.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.labelDateFormatExample.Name = "labelDateFormatExample"
        Me.labelDateFormatExample.Size = New System.Drawing.Size(304, 33)
        Me.labelDateFormatExample.StyleController = Me.LayoutControl1
        Me.labelDateFormatExample.TabIndex = 58
        Me.labelDateFormatExample.Text = "(e.g.      January 1, 2001)"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(30, 1030)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(251, 33)
        Me.LabelControl24.StyleController = Me.LayoutControl1
        Me.LabelControl24.TabIndex = 57
        Me.LabelControl24.Text = "Default Date Format:"
        '
        'cbeDefaultDateFormat
        '
        Me.cbeDefaultDateFormat.Location = New System.Drawing.Point(30, 1073)
        Me.cbeDefaultDateFormat.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.cbeDefaultDateFormat.Name = "cbeDefaultDateFormat"
        Me.cbeDefaultDateFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeDefaultDateFormat.Size = New System.Drawing.Size(790, 42)
        Me.cbeDefaultDateFormat.StyleController = Me.LayoutControl1
        Me.cbeDefaultDateFormat.TabIndex = 56
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl15.Location = New System.Drawing.Point(61, 754)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(1528, 99)
        Me.LabelControl15.StyleController = Me.LayoutControl1
        Me.LabelControl15.TabIndex = 55
        Me.LabelControl15.Text = resources.GetString("LabelControl15.Text")
        '
        'chkSyncDocs
        '
        Me.chkSyncDocs.EditValue = True
        Me.chkSyncDocs.Location = New System.Drawing.Point(61, 702)
        Me.chkSyncDocs.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.chkSyncDocs.Name = "chkSyncDocs"
        Me.chkSyncDocs.Properties.Caption = "Sync network Documents Daily at ..."
        Me.chkSyncDocs.Size = New System.Drawing.Size(492, 37)
        Me.chkSyncDocs.StyleController = Me.LayoutControl1
        Me.chkSyncDocs.TabIndex = 54
        '
        'tmeSyncDocs
        '
        Me.tmeSyncDocs.EditValue = New Date(2009, 10, 30, 13, 0, 0, 0)
        Me.tmeSyncDocs.Location = New System.Drawing.Point(563, 702)
        Me.tmeSyncDocs.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.tmeSyncDocs.Name = "tmeSyncDocs"
        Me.tmeSyncDocs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tmeSyncDocs.Properties.EditFormat.FormatString = "HH:mm"
        Me.tmeSyncDocs.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.tmeSyncDocs.Properties.Mask.EditMask = "HH:mm"
        Me.tmeSyncDocs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tmeSyncDocs.Size = New System.Drawing.Size(145, 42)
        Me.tmeSyncDocs.StyleController = Me.LayoutControl1
        Me.tmeSyncDocs.TabIndex = 53
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(30, 526)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(493, 42)
        Me.LabelControl5.StyleController = Me.LayoutControl1
        Me.LabelControl5.TabIndex = 52
        Me.LabelControl5.Text = "Preferred Excel save type:"
        '
        'cbePreferredExcelSaveType
        '
        Me.cbePreferredExcelSaveType.Location = New System.Drawing.Point(533, 526)
        Me.cbePreferredExcelSaveType.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.cbePreferredExcelSaveType.Name = "cbePreferredExcelSaveType"
        Me.cbePreferredExcelSaveType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbePreferredExcelSaveType.Properties.Items.AddRange(New Object() {"xls", "xlsx"})
        Me.cbePreferredExcelSaveType.Size = New System.Drawing.Size(170, 42)
        Me.cbePreferredExcelSaveType.StyleController = Me.LayoutControl1
        Me.cbePreferredExcelSaveType.TabIndex = 51
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(30, 474)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(493, 42)
        Me.LabelControl2.StyleController = Me.LayoutControl1
        Me.LabelControl2.TabIndex = 50
        Me.LabelControl2.Text = "Default document save type:"
        '
        'cbPreferredDocType
        '
        Me.cbPreferredDocType.Location = New System.Drawing.Point(533, 474)
        Me.cbPreferredDocType.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.cbPreferredDocType.Name = "cbPreferredDocType"
        Me.cbPreferredDocType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPreferredDocType.Properties.Items.AddRange(New Object() {"docx", "doc", "pdf", "rtf"})
        Me.cbPreferredDocType.Size = New System.Drawing.Size(170, 42)
        Me.cbPreferredDocType.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Preferred Document Type"
        ToolTipItem1.LeftIndent = 6
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cbPreferredDocType.SuperTip = SuperToolTip1
        Me.cbPreferredDocType.TabIndex = 49
        '
        'chkUploadFilesOnly
        '
        Me.chkUploadFilesOnly.EditValue = True
        Me.chkUploadFilesOnly.Location = New System.Drawing.Point(30, 427)
        Me.chkUploadFilesOnly.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.chkUploadFilesOnly.Name = "chkUploadFilesOnly"
        Me.chkUploadFilesOnly.Properties.Caption = "Upload only when syncing files"
        Me.chkUploadFilesOnly.Size = New System.Drawing.Size(1590, 37)
        Me.chkUploadFilesOnly.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Appearance.Image = My.Resources.Resources.information
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Image = My.Resources.Resources.information
        ToolTipTitleItem2.Text = "What is this?"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "We recommend that this option should remain checked unless you require ALL the Pr" &
    "actice files to be copied to your computer"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.chkUploadFilesOnly.SuperTip = SuperToolTip2
        Me.chkUploadFilesOnly.TabIndex = 48
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(30, 256)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(978, 33)
        Me.LabelControl17.StyleController = Me.LayoutControl1
        Me.LabelControl17.TabIndex = 47
        Me.LabelControl17.Text = "Default document save location (when not saving a document to the Client record)"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(30, 161)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(838, 33)
        Me.LabelControl10.StyleController = Me.LayoutControl1
        Me.LabelControl10.TabIndex = 45
        Me.LabelControl10.Text = "Server (shared documents) - Store Client documents and images here:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(30, 66)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(686, 33)
        Me.LabelControl9.StyleController = Me.LayoutControl1
        Me.LabelControl9.TabIndex = 43
        Me.LabelControl9.Text = "This computer - Store Client documents and images here:"
        '
        'txtDocumentStorageNetwork
        '
        Me.txtDocumentStorageNetwork.Location = New System.Drawing.Point(30, 204)
        Me.txtDocumentStorageNetwork.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.txtDocumentStorageNetwork.Name = "txtDocumentStorageNetwork"
        Me.txtDocumentStorageNetwork.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDocumentStorageNetwork.Size = New System.Drawing.Size(1590, 42)
        Me.txtDocumentStorageNetwork.StyleController = Me.LayoutControl1
        Me.txtDocumentStorageNetwork.TabIndex = 44
        '
        'txtDocumentStorageLocal
        '
        Me.txtDocumentStorageLocal.Location = New System.Drawing.Point(30, 109)
        Me.txtDocumentStorageLocal.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.txtDocumentStorageLocal.Name = "txtDocumentStorageLocal"
        Me.txtDocumentStorageLocal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDocumentStorageLocal.Size = New System.Drawing.Size(1590, 42)
        Me.txtDocumentStorageLocal.StyleController = Me.LayoutControl1
        Me.txtDocumentStorageLocal.TabIndex = 42
        '
        'txtDefaultFileSaveLocation
        '
        Me.txtDefaultFileSaveLocation.EditValue = ""
        Me.txtDefaultFileSaveLocation.Location = New System.Drawing.Point(30, 299)
        Me.txtDefaultFileSaveLocation.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.txtDefaultFileSaveLocation.Name = "txtDefaultFileSaveLocation"
        Me.txtDefaultFileSaveLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDefaultFileSaveLocation.Size = New System.Drawing.Size(1590, 42)
        Me.txtDefaultFileSaveLocation.StyleController = Me.LayoutControl1
        Me.txtDefaultFileSaveLocation.TabIndex = 46
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem11, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlGroup2, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem15, Me.EmptySpaceItem7, Me.LayoutControlItem18, Me.LayoutControlItem21, Me.EmptySpaceItem3, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1650, 1777)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LabelControl17
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 226)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1600, 43)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 321)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1600, 76)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LabelControl9
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1600, 43)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl10
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 131)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1600, 43)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtDefaultFileSaveLocation
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 269)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1600, 52)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtDocumentStorageNetwork
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 174)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1600, 52)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtDocumentStorageLocal
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 79)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(1600, 52)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1600, 36)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkUploadFilesOnly
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 397)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(1600, 47)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.LabelControl2
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 444)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(144, 17)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(503, 52)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cbPreferredDocType
        Me.LayoutControlItem10.Location = New System.Drawing.Point(503, 444)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(180, 52)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.LabelControl5
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 496)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(133, 17)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(503, 52)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cbePreferredExcelSaveType
        Me.LayoutControlItem8.Location = New System.Drawing.Point(503, 496)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(180, 52)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(683, 444)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(917, 52)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(683, 496)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(917, 52)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem13, Me.EmptySpaceItem6})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 594)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1600, 270)
        Me.LayoutControlGroup2.Text = "Automatically Check all Network Documents Daily"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.LabelControl15
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(1538, 109)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.tmeSyncDocs
        Me.LayoutControlItem14.Location = New System.Drawing.Point(502, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(155, 52)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkSyncDocs
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(502, 52)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(657, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(881, 52)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.LabelControl24
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 1000)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(1600, 43)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.cbeDefaultDateFormat
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 1043)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(800, 52)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.labelDateFormatExample
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 1095)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(1600, 43)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(800, 1043)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(800, 52)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtSpellCheckDictionaryLocation
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 1219)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(1600, 52)
        Me.LayoutControlItem18.Text = "Spellchecker Dictionary Location"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(379, 33)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtTemplateLocation
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 1167)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(1600, 52)
        Me.LayoutControlItem21.Text = "Letter Template Location"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(379, 33)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 1271)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1600, 456)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 1138)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(1600, 29)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 864)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(1600, 136)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 548)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(1600, 46)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'Options_Documents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(15.0!, 33.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.Name = "Options_Documents"
        Me.Size = New System.Drawing.Size(1650, 1777)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtSpellCheckDictionaryLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTemplateLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeDefaultDateFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSyncDocs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tmeSyncDocs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbePreferredExcelSaveType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbPreferredDocType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUploadFilesOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocumentStorageNetwork.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocumentStorageLocal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDefaultFileSaveLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDocumentStorageNetwork As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtDocumentStorageLocal As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtDefaultFileSaveLocation As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbePreferredExcelSaveType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbPreferredDocType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkUploadFilesOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSyncDocs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tmeSyncDocs As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents labelDateFormatExample As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeDefaultDateFormat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtSpellCheckDictionaryLocation As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtTemplateLocation As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager

End Class
End Namespace

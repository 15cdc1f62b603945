Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSMSBroadcast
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
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.sbStartBroadcast = New DevExpress.XtraEditors.SimpleButton()
        Me.gcRecipients = New DevExpress.XtraGrid.GridControl()
        Me.gvRecipients = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientSegmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolIsSelectedLeft = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colClientSegment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoSegmentLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSegmentClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobileNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoRemarksME = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.meMessage = New DevExpress.XtraEditors.MemoEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.esiBroadcastDetails = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.gcRecipients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvRecipients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoSegmentLUE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoRemarksME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.meMessage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.esiBroadcastDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = My.Resources.Resources.close_16
        Me.btnClose.Location = New System.Drawing.Point(596, 499)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(165, 38)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Cancel"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.sbStartBroadcast)
        Me.LayoutControl1.Controls.Add(Me.gcRecipients)
        Me.LayoutControl1.Controls.Add(Me.meMessage)
        Me.LayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(857, 417, 250, 350))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(773, 549)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'sbStartBroadcast
        '
        Me.sbStartBroadcast.Appearance.Options.UseTextOptions = True
        Me.sbStartBroadcast.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.sbStartBroadcast.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.sbStartBroadcast.Image = My.Resources.Resources.next_32
        Me.sbStartBroadcast.Location = New System.Drawing.Point(378, 499)
        Me.sbStartBroadcast.Name = "sbStartBroadcast"
        Me.sbStartBroadcast.Size = New System.Drawing.Size(204, 38)
        Me.sbStartBroadcast.StyleController = Me.LayoutControl1
        Me.sbStartBroadcast.TabIndex = 10
        Me.sbStartBroadcast.Text = "Start Sending"
        '
        'gcRecipients
        '
        Me.gcRecipients.Location = New System.Drawing.Point(320, 99)
        Me.gcRecipients.MainView = Me.gvRecipients
        Me.gcRecipients.Name = "gcRecipients"
        Me.gcRecipients.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoSegmentLUE, Me.RepositoryItemCheckEdit1, Me.repoRemarksME})
        Me.gcRecipients.ShowOnlyPredefinedDetails = True
        Me.gcRecipients.Size = New System.Drawing.Size(429, 374)
        Me.gcRecipients.TabIndex = 2
        Me.gcRecipients.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvRecipients})
        '
        'gvRecipients
        '
        Me.gvRecipients.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientSegmentGUID, Me.gcolIsSelectedLeft, Me.colClientSegment, Me.colSegmentClient, Me.colMobileNumber, Me.colRemarks})
        Me.gvRecipients.GridControl = Me.gcRecipients
        Me.gvRecipients.Name = "gvRecipients"
        Me.gvRecipients.OptionsView.EnableAppearanceEvenRow = True
        Me.gvRecipients.OptionsView.EnableAppearanceOddRow = True
        Me.gvRecipients.OptionsView.ShowIndicator = False
        '
        'colClientSegmentGUID
        '
        Me.colClientSegmentGUID.AppearanceHeader.Options.UseTextOptions = True
        Me.colClientSegmentGUID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colClientSegmentGUID.Caption = "ClientSegmentGUID"
        Me.colClientSegmentGUID.FieldName = "ClientSegmentGUID"
        Me.colClientSegmentGUID.Name = "colClientSegmentGUID"
        '
        'gcolIsSelectedLeft
        '
        Me.gcolIsSelectedLeft.AppearanceHeader.Options.UseImage = True
        Me.gcolIsSelectedLeft.AppearanceHeader.Options.UseTextOptions = True
        Me.gcolIsSelectedLeft.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gcolIsSelectedLeft.Caption = " Valid"
        Me.gcolIsSelectedLeft.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gcolIsSelectedLeft.FieldName = "IsSelected"
        Me.gcolIsSelectedLeft.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.gcolIsSelectedLeft.MaxWidth = 50
        Me.gcolIsSelectedLeft.MinWidth = 50
        Me.gcolIsSelectedLeft.Name = "gcolIsSelectedLeft"
        Me.gcolIsSelectedLeft.Visible = True
        Me.gcolIsSelectedLeft.VisibleIndex = 0
        Me.gcolIsSelectedLeft.Width = 50
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'colClientSegment
        '
        Me.colClientSegment.Caption = "Segment Name"
        Me.colClientSegment.ColumnEdit = Me.repoSegmentLUE
        Me.colClientSegment.FieldName = "Segment!"
        Me.colClientSegment.Name = "colClientSegment"
        Me.colClientSegment.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.colClientSegment.Width = 290
        '
        'repoSegmentLUE
        '
        Me.repoSegmentLUE.AutoHeight = False
        Me.repoSegmentLUE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repoSegmentLUE.Name = "repoSegmentLUE"
        '
        'colSegmentClient
        '
        Me.colSegmentClient.Caption = "Client Name"
        Me.colSegmentClient.FieldName = "Client.ClientFirstLastName"
        Me.colSegmentClient.MinWidth = 200
        Me.colSegmentClient.Name = "colSegmentClient"
        Me.colSegmentClient.Visible = True
        Me.colSegmentClient.VisibleIndex = 1
        Me.colSegmentClient.Width = 200
        '
        'colMobileNumber
        '
        Me.colMobileNumber.AppearanceCell.Options.UseTextOptions = True
        Me.colMobileNumber.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMobileNumber.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colMobileNumber.AppearanceHeader.Options.UseTextOptions = True
        Me.colMobileNumber.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMobileNumber.Caption = "Mobile #"
        Me.colMobileNumber.FieldName = "ClientObject.MobilePhoneNumbers"
        Me.colMobileNumber.MinWidth = 100
        Me.colMobileNumber.Name = "colMobileNumber"
        Me.colMobileNumber.Visible = True
        Me.colMobileNumber.VisibleIndex = 2
        Me.colMobileNumber.Width = 100
        '
        'colRemarks
        '
        Me.colRemarks.AppearanceHeader.Options.UseTextOptions = True
        Me.colRemarks.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRemarks.Caption = "Remarks"
        Me.colRemarks.ColumnEdit = Me.repoRemarksME
        Me.colRemarks.FieldName = "Remarks"
        Me.colRemarks.MinWidth = 400
        Me.colRemarks.Name = "colRemarks"
        Me.colRemarks.Visible = True
        Me.colRemarks.VisibleIndex = 3
        Me.colRemarks.Width = 462
        '
        'repoRemarksME
        '
        Me.repoRemarksME.Name = "repoRemarksME"
        '
        'meMessage
        '
        Me.meMessage.Location = New System.Drawing.Point(24, 189)
        Me.meMessage.Name = "meMessage"
        Me.meMessage.Properties.NullValuePrompt = "Type your message here..."
        Me.meMessage.Properties.NullValuePromptShowForEmptyValue = True
        Me.meMessage.Size = New System.Drawing.Size(263, 284)
        Me.meMessage.StyleController = Me.LayoutControl1
        Me.meMessage.TabIndex = 9
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.mail_next_24
        Me.PictureEdit1.Location = New System.Drawing.Point(713, 12)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Size = New System.Drawing.Size(48, 40)
        Me.PictureEdit1.StyleController = Me.LayoutControl1
        Me.PictureEdit1.TabIndex = 8
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(221, 40)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Send Message to Clients"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(834, 547)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem6, Me.EmptySpaceItem5, Me.LayoutControlItem1, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.EmptySpaceItem3, Me.SimpleSeparator1, Me.LayoutControlItem7, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlGroup4, Me.EmptySpaceItem6, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(773, 549)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LabelControl1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(207, 27)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(225, 44)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PictureEdit1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(701, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(52, 44)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(52, 44)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(52, 44)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(225, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(476, 44)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnClose
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(584, 487)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(60, 26)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(169, 42)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Message"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 146)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(291, 331)
        Me.LayoutControlGroup2.Text = "Message"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.meMessage
        Me.LayoutControlItem3.CustomizationFormText = "Message Editor"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(267, 288)
        Me.LayoutControlItem3.Text = "Message Editor"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Recipients"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(296, 56)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(457, 421)
        Me.LayoutControlGroup3.Text = "Recipients"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.gcRecipients
        Me.LayoutControlItem5.CustomizationFormText = "Recipients"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(433, 378)
        Me.LayoutControlItem5.Text = "Recipients"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 46)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(753, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 44)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(753, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.sbStartBroadcast
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(366, 487)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(208, 42)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(208, 42)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(208, 42)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 487)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(366, 42)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(574, 487)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 42)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Broadcast Details"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.esiBroadcastDetails})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(291, 90)
        Me.LayoutControlGroup4.Text = "Broadcast Details"
        '
        'esiBroadcastDetails
        '
        Me.esiBroadcastDetails.AllowHotTrack = False
        Me.esiBroadcastDetails.AllowHtmlStringInCaption = True
        Me.esiBroadcastDetails.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.esiBroadcastDetails.AppearanceItemCaption.ForeColor = System.Drawing.Color.DodgerBlue
        Me.esiBroadcastDetails.AppearanceItemCaption.Options.UseBackColor = True
        Me.esiBroadcastDetails.AppearanceItemCaption.Options.UseForeColor = True
        Me.esiBroadcastDetails.CustomizationFormText = "This message will be sent to <b><u><size=14>{0}</b></u></size> recipients."
        Me.esiBroadcastDetails.Image = My.Resources.Resources.information
        Me.esiBroadcastDetails.Location = New System.Drawing.Point(0, 0)
        Me.esiBroadcastDetails.MaxSize = New System.Drawing.Size(0, 47)
        Me.esiBroadcastDetails.MinSize = New System.Drawing.Size(104, 47)
        Me.esiBroadcastDetails.Name = "esiBroadcastDetails"
        Me.esiBroadcastDetails.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.esiBroadcastDetails.Size = New System.Drawing.Size(267, 47)
        Me.esiBroadcastDetails.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.esiBroadcastDetails.Text = "This message will be sent to <b><u><size=14>{0}</b></u></size> recipients."
        Me.esiBroadcastDetails.TextSize = New System.Drawing.Size(0, 0)
        Me.esiBroadcastDetails.TextVisible = True
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 477)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(753, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(291, 56)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 421)
        '
        'FormSMSBroadcast
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(773, 549)
        Me.Controls.Add(Me.LayoutControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSMSBroadcast"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMS Broadcast"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.gcRecipients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvRecipients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoSegmentLUE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoRemarksME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.meMessage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.esiBroadcastDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ddInvoiceID As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents meMessage As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents gcRecipients As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRecipients As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientSegmentGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcolIsSelectedLeft As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colClientSegment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoSegmentLUE As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colSegmentClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colMobileNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents sbStartBroadcast As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoRemarksME As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiBroadcastDetails As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientAccessManualUpdateReport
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
    Me.components = New System.ComponentModel.Container()
    Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
    Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
    Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
    Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
    Me.colManualUpdate = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colPrimaryPractitioner = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
    Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
    Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
    Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
    Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
    Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
    Me.grdClientAccess = New DevExpress.XtraGrid.GridControl()
    Me.xpcClientAccess = New DevExpress.Xpo.XPCollection(Me.components)
    Me.gvClientAccess = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.colUser = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colUserKey = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.ddUser = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Me.colClientAccessGUID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colClient = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colClientKey = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.ddClient = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Me.colConsultations = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colHistory = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colDemographics = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colDocuments = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colEditClient = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.btnClientEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
    Me.lnkEditClient = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
    Me.btnReport = New DevExpress.XtraEditors.SimpleButton()
    Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
    CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.LayoutControl1.SuspendLayout()
    CType(Me.grdClientAccess, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.xpcClientAccess, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gvClientAccess, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddUser, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddClient, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnClientEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lnkEditClient, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'colManualUpdate
    '
    Me.colManualUpdate.FieldName = "ManualUpdate"
    Me.colManualUpdate.Name = "colManualUpdate"
    Me.colManualUpdate.OptionsColumn.AllowEdit = False
    Me.colManualUpdate.OptionsColumn.ReadOnly = True
    '
    'colPrimaryPractitioner
    '
    Me.colPrimaryPractitioner.FieldName = "PrimaryPractitioner"
    Me.colPrimaryPractitioner.Name = "colPrimaryPractitioner"
    Me.colPrimaryPractitioner.OptionsColumn.AllowEdit = False
    Me.colPrimaryPractitioner.OptionsColumn.ReadOnly = True
    Me.colPrimaryPractitioner.Visible = True
    Me.colPrimaryPractitioner.VisibleIndex = 2
    '
    'LayoutControl1
    '
    Me.LayoutControl1.Controls.Add(Me.btnExcel)
    Me.LayoutControl1.Controls.Add(Me.btnPrint)
    Me.LayoutControl1.Controls.Add(Me.btnApply)
    Me.LayoutControl1.Controls.Add(Me.btnCancel)
    Me.LayoutControl1.Controls.Add(Me.btnOK)
    Me.LayoutControl1.Controls.Add(Me.grdClientAccess)
    Me.LayoutControl1.Controls.Add(Me.btnReport)
    Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControl1.Name = "LayoutControl1"
    Me.LayoutControl1.Root = Me.LayoutControlGroup1
    Me.LayoutControl1.Size = New System.Drawing.Size(1024, 537)
    Me.LayoutControl1.TabIndex = 0
    Me.LayoutControl1.Text = "LayoutControl1"
    '
    'btnExcel
    '
    Me.btnExcel.Image = My.Resources.Resources.excel16
    Me.btnExcel.Location = New System.Drawing.Point(139, 503)
    Me.btnExcel.Name = "btnExcel"
    Me.btnExcel.Size = New System.Drawing.Size(125, 22)
    Me.btnExcel.StyleController = Me.LayoutControl1
    Me.btnExcel.TabIndex = 11
    Me.btnExcel.Text = "Export to Excel"
    '
    'btnPrint
    '
    Me.btnPrint.Image = My.Resources.Resources.printer_16
    Me.btnPrint.Location = New System.Drawing.Point(12, 503)
    Me.btnPrint.Name = "btnPrint"
    Me.btnPrint.Size = New System.Drawing.Size(123, 22)
    Me.btnPrint.StyleController = Me.LayoutControl1
    Me.btnPrint.TabIndex = 10
    Me.btnPrint.Text = "Print Preview..."
    '
    'btnApply
    '
    Me.btnApply.Location = New System.Drawing.Point(933, 503)
    Me.btnApply.Name = "btnApply"
    Me.btnApply.Size = New System.Drawing.Size(79, 22)
    Me.btnApply.StyleController = Me.LayoutControl1
    Me.btnApply.TabIndex = 8
    Me.btnApply.Text = "Apply changes"
    '
    'btnCancel
    '
    Me.btnCancel.Location = New System.Drawing.Point(841, 503)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(88, 22)
    Me.btnCancel.StyleController = Me.LayoutControl1
    Me.btnCancel.TabIndex = 7
    Me.btnCancel.Text = "&Cancel"
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(723, 503)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(114, 22)
    Me.btnOK.StyleController = Me.LayoutControl1
    Me.btnOK.TabIndex = 6
    Me.btnOK.Text = "&OK"
    '
    'grdClientAccess
    '
    Me.grdClientAccess.DataSource = Me.xpcClientAccess
    Me.grdClientAccess.Location = New System.Drawing.Point(12, 38)
    Me.grdClientAccess.MainView = Me.gvClientAccess
    Me.grdClientAccess.Name = "grdClientAccess"
    Me.grdClientAccess.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddClient, Me.lnkEditClient, Me.btnClientEdit, Me.ddUser})
    Me.grdClientAccess.ShowOnlyPredefinedDetails = True
    Me.grdClientAccess.Size = New System.Drawing.Size(1000, 461)
    Me.grdClientAccess.TabIndex = 4
    Me.grdClientAccess.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClientAccess})
    '
    'xpcClientAccess
    '
    Me.xpcClientAccess.BindingBehavior = DevExpress.Xpo.CollectionBindingBehavior.AllowNone
    Me.xpcClientAccess.ObjectType = GetType(vellaLix.Data.ClientAccess)
    '
    'gvClientAccess
    '
    Me.gvClientAccess.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUser, Me.colUserKey, Me.colClientAccessGUID, Me.colClient, Me.colClientKey, Me.colPrimaryPractitioner, Me.colConsultations, Me.colHistory, Me.colDemographics, Me.colManualUpdate, Me.colDocuments, Me.colEditClient})
    Me.gvClientAccess.CustomizationFormBounds = New System.Drawing.Rectangle(1068, 506, 216, 183)
    GridFormatRule1.Column = Me.colManualUpdate
    GridFormatRule1.ColumnApplyTo = Me.colManualUpdate
    GridFormatRule1.Name = "Format0"
    FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
    FormatConditionRuleValue1.PredefinedName = "Green Fill"
    FormatConditionRuleValue1.Value1 = True
    GridFormatRule1.Rule = FormatConditionRuleValue1
    GridFormatRule2.Column = Me.colPrimaryPractitioner
    GridFormatRule2.ColumnApplyTo = Me.colPrimaryPractitioner
    GridFormatRule2.Name = "Format1"
    FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
    FormatConditionRuleValue2.PredefinedName = "Yellow Fill, Yellow Text"
    FormatConditionRuleValue2.Value1 = True
    GridFormatRule2.Rule = FormatConditionRuleValue2
    Me.gvClientAccess.FormatRules.Add(GridFormatRule1)
    Me.gvClientAccess.FormatRules.Add(GridFormatRule2)
    Me.gvClientAccess.GridControl = Me.grdClientAccess
    Me.gvClientAccess.Name = "gvClientAccess"
    Me.gvClientAccess.OptionsDetail.AllowZoomDetail = False
    Me.gvClientAccess.OptionsDetail.EnableMasterViewMode = False
    Me.gvClientAccess.OptionsDetail.ShowDetailTabs = False
    Me.gvClientAccess.OptionsDetail.SmartDetailExpand = False
    Me.gvClientAccess.OptionsFind.AlwaysVisible = True
    Me.gvClientAccess.OptionsFind.FindFilterColumns = "Client!Key"
    Me.gvClientAccess.OptionsView.EnableAppearanceEvenRow = True
    Me.gvClientAccess.OptionsView.EnableAppearanceOddRow = True
    Me.gvClientAccess.OptionsView.ShowDetailButtons = False
    '
    'colUser
    '
    Me.colUser.FieldName = "User!"
    Me.colUser.Name = "colUser"
    '
    'colUserKey
    '
    Me.colUserKey.ColumnEdit = Me.ddUser
    Me.colUserKey.FieldName = "User!Key"
    Me.colUserKey.Name = "colUserKey"
    Me.colUserKey.Visible = True
    Me.colUserKey.VisibleIndex = 0
    '
    'ddUser
    '
    Me.ddUser.AutoHeight = False
    Me.ddUser.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ddUser.DisplayMember = "UserFirstLastName"
    Me.ddUser.Name = "ddUser"
    Me.ddUser.ValueMember = "UserID"
    '
    'colClientAccessGUID
    '
    Me.colClientAccessGUID.FieldName = "ClientAccessGUID"
    Me.colClientAccessGUID.Name = "colClientAccessGUID"
    '
    'colClient
    '
    Me.colClient.FieldName = "Client!"
    Me.colClient.Name = "colClient"
    '
    'colClientKey
    '
    Me.colClientKey.ColumnEdit = Me.ddClient
    Me.colClientKey.FieldName = "Client!Key"
    Me.colClientKey.Name = "colClientKey"
    Me.colClientKey.OptionsColumn.AllowEdit = False
    Me.colClientKey.OptionsColumn.ReadOnly = True
    Me.colClientKey.Visible = True
    Me.colClientKey.VisibleIndex = 1
    '
    'ddClient
    '
    Me.ddClient.AutoHeight = False
    Me.ddClient.DisplayMember = "ClientFirstLastName"
    Me.ddClient.Name = "ddClient"
    Me.ddClient.ValueMember = "ClientGUID"
    '
    'colConsultations
    '
    Me.colConsultations.FieldName = "Consultations"
    Me.colConsultations.Name = "colConsultations"
    Me.colConsultations.Visible = True
    Me.colConsultations.VisibleIndex = 3
    '
    'colHistory
    '
    Me.colHistory.FieldName = "History"
    Me.colHistory.Name = "colHistory"
    Me.colHistory.Visible = True
    Me.colHistory.VisibleIndex = 4
    '
    'colDemographics
    '
    Me.colDemographics.FieldName = "Demographics"
    Me.colDemographics.Name = "colDemographics"
    Me.colDemographics.Visible = True
    Me.colDemographics.VisibleIndex = 5
    '
    'colDocuments
    '
    Me.colDocuments.FieldName = "Documents"
    Me.colDocuments.Name = "colDocuments"
    Me.colDocuments.Visible = True
    Me.colDocuments.VisibleIndex = 6
    '
    'colEditClient
    '
    Me.colEditClient.Caption = "Edit..."
    Me.colEditClient.ColumnEdit = Me.btnClientEdit
    Me.colEditClient.Name = "colEditClient"
    Me.colEditClient.OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.[False]
    Me.colEditClient.Visible = True
    Me.colEditClient.VisibleIndex = 7
    '
    'btnClientEdit
    '
    Me.btnClientEdit.AutoHeight = False
    Me.btnClientEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.btnClientEdit.Name = "btnClientEdit"
    Me.btnClientEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
    '
    'lnkEditClient
    '
    Me.lnkEditClient.AutoHeight = False
    Me.lnkEditClient.Name = "lnkEditClient"
    Me.lnkEditClient.SingleClick = True
    '
    'btnReport
    '
    Me.btnReport.Image = My.Resources.Resources.next_16
    Me.btnReport.Location = New System.Drawing.Point(12, 12)
    Me.btnReport.Name = "btnReport"
    Me.btnReport.Size = New System.Drawing.Size(498, 22)
    Me.btnReport.StyleController = Me.LayoutControl1
    Me.btnReport.TabIndex = 13
    Me.btnReport.Text = "Get Report"
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.EmptySpaceItem3})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 537)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.grdClientAccess
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 26)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(1004, 465)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextVisible = False
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.btnOK
    Me.LayoutControlItem3.Location = New System.Drawing.Point(711, 491)
    Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(118, 26)
    Me.LayoutControlItem3.MinSize = New System.Drawing.Size(118, 26)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(118, 26)
    Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem3.TextVisible = False
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.btnCancel
    Me.LayoutControlItem4.Location = New System.Drawing.Point(829, 491)
    Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(92, 26)
    Me.LayoutControlItem4.MinSize = New System.Drawing.Size(92, 26)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(92, 26)
    Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem4.TextVisible = False
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(256, 491)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(455, 26)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.btnApply
    Me.LayoutControlItem5.Location = New System.Drawing.Point(921, 491)
    Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(83, 26)
    Me.LayoutControlItem5.MinSize = New System.Drawing.Size(83, 26)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(83, 26)
    Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem5.TextVisible = False
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.btnPrint
    Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 491)
    Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(127, 26)
    Me.LayoutControlItem7.MinSize = New System.Drawing.Size(127, 26)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(127, 26)
    Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem7.TextVisible = False
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.btnExcel
    Me.LayoutControlItem6.Location = New System.Drawing.Point(127, 491)
    Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(129, 26)
    Me.LayoutControlItem6.MinSize = New System.Drawing.Size(129, 26)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Size = New System.Drawing.Size(129, 26)
    Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem6.TextVisible = False
    '
    'LayoutControlItem9
    '
    Me.LayoutControlItem9.Control = Me.btnReport
    Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem9.Name = "LayoutControlItem9"
    Me.LayoutControlItem9.Size = New System.Drawing.Size(502, 26)
    Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem9.TextVisible = False
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(502, 0)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(502, 26)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'ClientAccessManualUpdateReport
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1024, 537)
    Me.Controls.Add(Me.LayoutControl1)
    Me.Name = "ClientAccessManualUpdateReport"
    Me.Text = "Client Access Manual Update Permissions Report"
    CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.LayoutControl1.ResumeLayout(False)
    CType(Me.grdClientAccess, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.xpcClientAccess, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.gvClientAccess, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddUser, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddClient, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.btnClientEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lnkEditClient, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
  Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents grdClientAccess As DevExpress.XtraGrid.GridControl
  Friend WithEvents gvClientAccess As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents xpcClientAccess As DevExpress.Xpo.XPCollection
  Friend WithEvents colClientAccessGUID As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colClient As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colClientKey As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colUser As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colUserKey As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colPrimaryPractitioner As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colConsultations As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colHistory As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colDemographics As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colManualUpdate As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents colDocuments As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents ddClient As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
  Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents colEditClient As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents lnkEditClient As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
  Friend WithEvents btnClientEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
  Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents btnReport As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents ddUser As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
End Namespace

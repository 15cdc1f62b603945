Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsSMSCredit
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
    Me.textEditCreditCode = New DevExpress.XtraEditors.TextEdit()
    Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
    Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
    Me.textEditSiteId = New DevExpress.XtraEditors.TextEdit()
    Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
    CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.LayoutControl1.SuspendLayout()
    CType(Me.textEditCreditCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.textEditSiteId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'LayoutControl1
    '
    Me.LayoutControl1.Controls.Add(Me.textEditCreditCode)
    Me.LayoutControl1.Controls.Add(Me.btnCancel)
    Me.LayoutControl1.Controls.Add(Me.btnOK)
    Me.LayoutControl1.Controls.Add(Me.textEditSiteId)
    Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.LayoutControl1.Name = "LayoutControl1"
    Me.LayoutControl1.Root = Me.LayoutControlGroup1
    Me.LayoutControl1.Size = New System.Drawing.Size(421, 146)
    Me.LayoutControl1.TabIndex = 0
    Me.LayoutControl1.Text = "LayoutControl1"
    '
    'textEditCreditCode
    '
    Me.textEditCreditCode.Location = New System.Drawing.Point(91, 44)
    Me.textEditCreditCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.textEditCreditCode.Name = "textEditCreditCode"
    Me.textEditCreditCode.Size = New System.Drawing.Size(314, 22)
    Me.textEditCreditCode.StyleController = Me.LayoutControl1
    Me.textEditCreditCode.TabIndex = 7
    Me.textEditCreditCode.ToolTip = "SMS Activation Key"
    Me.textEditCreditCode.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
    '
    'btnCancel
    '
    Me.btnCancel.Image = My.Resources.Resources.cancel_16
    Me.btnCancel.Location = New System.Drawing.Point(213, 103)
    Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(192, 27)
    Me.btnCancel.StyleController = Me.LayoutControl1
    Me.btnCancel.TabIndex = 5
    Me.btnCancel.Text = "Cancel"
    '
    'btnOK
    '
    Me.btnOK.Image = My.Resources.Resources.ok_16
    Me.btnOK.Location = New System.Drawing.Point(16, 103)
    Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(191, 27)
    Me.btnOK.StyleController = Me.LayoutControl1
    Me.btnOK.TabIndex = 4
    Me.btnOK.Text = "OK"
    '
    'textEditSiteId
    '
    Me.textEditSiteId.Location = New System.Drawing.Point(91, 16)
    Me.textEditSiteId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.textEditSiteId.Name = "textEditSiteId"
    Me.textEditSiteId.Size = New System.Drawing.Size(314, 22)
    Me.textEditSiteId.StyleController = Me.LayoutControl1
    Me.textEditSiteId.TabIndex = 7
    Me.textEditSiteId.ToolTip = "Exclude BPS characters. Only Site ID number required."
    Me.textEditSiteId.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem5})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(421, 146)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.btnOK
    Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 87)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(197, 33)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextVisible = False
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.btnCancel
    Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
    Me.LayoutControlItem2.Location = New System.Drawing.Point(197, 87)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(198, 33)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem2.TextVisible = False
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.textEditCreditCode
    Me.LayoutControlItem4.CustomizationFormText = "Password:"
    Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 28)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(395, 28)
    Me.LayoutControlItem4.Text = "Credit Code:"
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(72, 16)
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 56)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(395, 31)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.textEditSiteId
    Me.LayoutControlItem5.CustomizationFormText = "Password:"
    Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(395, 28)
    Me.LayoutControlItem5.Text = "Site ID: BPS"
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(72, 16)
    '
    'OptionsSMSCredit
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(421, 146)
    Me.Controls.Add(Me.LayoutControl1)
    Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.Name = "OptionsSMSCredit"
    Me.Text = "Top Up Bp SMS Credit"
    CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.LayoutControl1.ResumeLayout(False)
    CType(Me.textEditCreditCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.textEditSiteId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
  Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents textEditCreditCode As DevExpress.XtraEditors.TextEdit
  Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents textEditSiteId As DevExpress.XtraEditors.TextEdit
  Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace

Namespace vellaLix.UI
Partial Class MPFindControl
    Inherits DevExpress.XtraGrid.Controls.FindControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnAddReferrer = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.lciCloseButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teFind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControl1.SuspendLayout()
        CType(Me.lciFindButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciClearButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btClear
        '
        Me.btClear.Location = New System.Drawing.Point(352, 15)
        '
        'lciCloseButton
        '
        Me.lciCloseButton.Location = New System.Drawing.Point(404, 0)
        Me.lciCloseButton.Size = New System.Drawing.Size(20, 32)
        '
        'btClose
        '
        Me.btClose.Location = New System.Drawing.Point(416, 12)
        Me.btClose.Size = New System.Drawing.Size(16, 28)
        '
        'teFind
        '
        Me.teFind.Location = New System.Drawing.Point(12, 16)
        Me.teFind.Size = New System.Drawing.Size(272, 20)
        '
        'lciFind
        '
        Me.lciFind.Location = New System.Drawing.Point(0, 0)
        Me.lciFind.Size = New System.Drawing.Size(276, 32)
        '
        'layoutControl1
        '
        Me.layoutControl1.Controls.Add(Me.btnAddReferrer)
        Me.layoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCloseButton})
        Me.layoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(86, 121, 1936, 1056)
        Me.layoutControl1.OptionsView.UseSkinIndents = False
        Me.layoutControl1.Size = New System.Drawing.Size(571, 52)
        Me.layoutControl1.Controls.SetChildIndex(Me.btClear, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.btFind, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.btClose, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.teFind, 0)
        Me.layoutControl1.Controls.SetChildIndex(Me.btnAddReferrer, 0)
        '
        'btFind
        '
        Me.btFind.Location = New System.Drawing.Point(288, 15)
        '
        'lciFindButton
        '
        Me.lciFindButton.Location = New System.Drawing.Point(276, 0)
        Me.lciFindButton.Size = New System.Drawing.Size(64, 32)
        '
        'lciClearButton
        '
        Me.lciClearButton.Location = New System.Drawing.Point(340, 0)
        Me.lciClearButton.Size = New System.Drawing.Size(64, 32)
        '
        'lcGroupMain
        '
        Me.lcGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.lcGroupMain.Name = "Root"
        Me.lcGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.lcGroupMain.Size = New System.Drawing.Size(571, 52)
        Me.lcGroupMain.Text = "Root"
        '
        'btnAddReferrer
        '
        Me.btnAddReferrer.Image = Global.My.Resources.Resources.add_16
        Me.btnAddReferrer.Location = New System.Drawing.Point(439, 15)
        Me.btnAddReferrer.Name = "btnAddReferrer"
        Me.btnAddReferrer.Size = New System.Drawing.Size(117, 22)
        Me.btnAddReferrer.StyleController = Me.layoutControl1
        Me.btnAddReferrer.TabIndex = 8
        Me.btnAddReferrer.Text = "Add New Referrer"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnAddReferrer
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(424, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(127, 32)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(127, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(127, 32)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'MPFindControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "MPFindControl"
        Me.Size = New System.Drawing.Size(571, 52)
        CType(Me.lciCloseButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teFind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControl1.ResumeLayout(False)
        CType(Me.lciFindButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciClearButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAddReferrer As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace

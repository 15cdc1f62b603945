Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatementSelector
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
        Me.rgrpStatementInfo = New DevExpress.XtraEditors.RadioGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.DateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.MonthEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroupDateRange = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlStart = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlEnd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlMonth = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.rgrpStatementInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.DateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MonthEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupDateRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rgrpStatementInfo
        '
        Me.rgrpStatementInfo.EditValue = 0
        Me.rgrpStatementInfo.Location = New System.Drawing.Point(7, 7)
        Me.rgrpStatementInfo.Name = "rgrpStatementInfo"
        Me.rgrpStatementInfo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Full History"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Date Range..."), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Month/Year...")})
        Me.rgrpStatementInfo.Size = New System.Drawing.Size(312, 149)
        Me.rgrpStatementInfo.StyleController = Me.LayoutControl1
        Me.rgrpStatementInfo.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.DateEdit2)
        Me.LayoutControl1.Controls.Add(Me.DateEdit1)
        Me.LayoutControl1.Controls.Add(Me.btnOK)
        Me.LayoutControl1.Controls.Add(Me.rgrpStatementInfo)
        Me.LayoutControl1.Controls.Add(Me.MonthEdit1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(326, 295)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'DateEdit2
        '
        Me.DateEdit2.EditValue = Nothing
        Me.DateEdit2.Location = New System.Drawing.Point(81, 200)
        Me.DateEdit2.Name = "DateEdit2"
        Me.DateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit2.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit2.Size = New System.Drawing.Size(234, 20)
        Me.DateEdit2.StyleController = Me.LayoutControl1
        Me.DateEdit2.TabIndex = 6
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(81, 170)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Size = New System.Drawing.Size(234, 20)
        Me.DateEdit1.StyleController = Me.LayoutControl1
        Me.DateEdit1.TabIndex = 5
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(7, 265)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(312, 22)
        Me.btnOK.StyleController = Me.LayoutControl1
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        '
        'MonthEdit1
        '
        Me.MonthEdit1.Location = New System.Drawing.Point(77, 235)
        Me.MonthEdit1.Name = "MonthEdit1"
        Me.MonthEdit1.Properties.Mask.EditMask = "MM/yy"
        Me.MonthEdit1.Size = New System.Drawing.Size(242, 20)
        Me.MonthEdit1.StyleController = Me.LayoutControl1
        Me.MonthEdit1.TabIndex = 7
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlGroupDateRange, Me.LayoutControlMonth})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(326, 295)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.rgrpStatementInfo
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(322, 159)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(322, 32)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroupDateRange
        '
        Me.LayoutControlGroupDateRange.CustomizationFormText = "LayoutControlGroupDateRange"
        Me.LayoutControlGroupDateRange.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlStart, Me.LayoutControlEnd})
        Me.LayoutControlGroupDateRange.Location = New System.Drawing.Point(0, 159)
        Me.LayoutControlGroupDateRange.Name = "LayoutControlGroupDateRange"
        Me.LayoutControlGroupDateRange.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupDateRange.Size = New System.Drawing.Size(322, 69)
        Me.LayoutControlGroupDateRange.Text = "LayoutControlGroupDateRange"
        Me.LayoutControlGroupDateRange.TextVisible = False
        '
        'LayoutControlStart
        '
        Me.LayoutControlStart.Control = Me.DateEdit1
        Me.LayoutControlStart.CustomizationFormText = "Start Date"
        Me.LayoutControlStart.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlStart.Name = "LayoutControlStart"
        Me.LayoutControlStart.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlStart.Text = "Start Date"
        Me.LayoutControlStart.TextSize = New System.Drawing.Size(65, 13)
        Me.LayoutControlStart.TextToControlDistance = 5
        '
        'LayoutControlEnd
        '
        Me.LayoutControlEnd.Control = Me.DateEdit2
        Me.LayoutControlEnd.CustomizationFormText = "End Date"
        Me.LayoutControlEnd.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlEnd.Name = "LayoutControlEnd"
        Me.LayoutControlEnd.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlEnd.Text = "End Date"
        Me.LayoutControlEnd.TextSize = New System.Drawing.Size(65, 13)
        Me.LayoutControlEnd.TextToControlDistance = 5
        '
        'LayoutControlMonth
        '
        Me.LayoutControlMonth.Control = Me.MonthEdit1
        Me.LayoutControlMonth.CustomizationFormText = "Month"
        Me.LayoutControlMonth.Location = New System.Drawing.Point(0, 228)
        Me.LayoutControlMonth.Name = "LayoutControlMonth"
        Me.LayoutControlMonth.Size = New System.Drawing.Size(322, 30)
        Me.LayoutControlMonth.Text = "Month mm/yy"
        Me.LayoutControlMonth.TextSize = New System.Drawing.Size(65, 13)
        Me.LayoutControlMonth.TextToControlDistance = 5
        '
        'StatementSelector
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(326, 295)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "StatementSelector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statement Selection"
        CType(Me.rgrpStatementInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.DateEdit2.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MonthEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupDateRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rgrpStatementInfo As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlGroupDateRange As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlStart As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlEnd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlMonth As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MonthEdit1 As DevExpress.XtraEditors.TextEdit
End Class
End Namespace

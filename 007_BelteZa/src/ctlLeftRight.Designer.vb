<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlLeftRight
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.CtlAMDP_Right = New BelteZa.ctlAMDP()
        Me.CtlAMDP_Left = New BelteZa.ctlAMDP()
        Me.chkR = New DevExpress.XtraEditors.CheckEdit()
        Me.chkL = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ctlLabel = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctlLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AutoScroll = False
        Me.LayoutControl1.Controls.Add(Me.CtlAMDP_Right)
        Me.LayoutControl1.Controls.Add(Me.CtlAMDP_Left)
        Me.LayoutControl1.Controls.Add(Me.chkR)
        Me.LayoutControl1.Controls.Add(Me.chkL)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(381, 32)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'CtlAMDP_Right
        '
        Me.CtlAMDP_Right.EditValue = "0"
        Me.CtlAMDP_Right.Location = New System.Drawing.Point(228, 5)
        Me.CtlAMDP_Right.Name = "CtlAMDP_Right"
        Me.CtlAMDP_Right.Size = New System.Drawing.Size(117, 22)
        Me.CtlAMDP_Right.TabIndex = 6
        Me.CtlAMDP_Right.Value = "0"
        '
        'CtlAMDP_Left
        '
        Me.CtlAMDP_Left.EditValue = "0"
        Me.CtlAMDP_Left.Location = New System.Drawing.Point(36, 5)
        Me.CtlAMDP_Left.Name = "CtlAMDP_Left"
        Me.CtlAMDP_Left.Size = New System.Drawing.Size(127, 22)
        Me.CtlAMDP_Left.TabIndex = 5
        Me.CtlAMDP_Left.Value = "0"
        '
        'chkR
        '
        Me.chkR.AutoSizeInLayoutControl = True
        Me.chkR.Location = New System.Drawing.Point(355, 5)
        Me.chkR.Name = "chkR"
        Me.chkR.Properties.Caption = ""
        Me.chkR.Properties.FullFocusRect = True
        Me.chkR.Properties.ValueChecked = 2
        Me.chkR.Properties.ValueUnchecked = 0
        Me.chkR.Size = New System.Drawing.Size(21, 18)
        Me.chkR.StyleController = Me.LayoutControl1
        Me.chkR.TabIndex = 4
        Me.chkR.TabStop = False
        '
        'chkL
        '
        Me.chkL.AutoSizeInLayoutControl = True
        Me.chkL.Location = New System.Drawing.Point(5, 5)
        Me.chkL.Name = "chkL"
        Me.chkL.Properties.Caption = ""
        Me.chkL.Properties.FullFocusRect = True
        Me.chkL.Properties.ValueChecked = 1
        Me.chkL.Properties.ValueUnchecked = 0
        Me.chkL.Size = New System.Drawing.Size(21, 18)
        Me.chkL.StyleController = Me.LayoutControl1
        Me.chkL.TabIndex = 4
        Me.chkL.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.ctlLabel, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(381, 32)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkL
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(31, 32)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'ctlLabel
        '
        Me.ctlLabel.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ctlLabel.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ctlLabel.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ctlLabel.CustomizationFormText = "LabelInfo"
        Me.ctlLabel.Location = New System.Drawing.Point(168, 0)
        Me.ctlLabel.Name = "ctlLabel"
        Me.ctlLabel.Size = New System.Drawing.Size(55, 32)
        Me.ctlLabel.Text = "LabelInfo"
        Me.ctlLabel.TextSize = New System.Drawing.Size(45, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkR
        Me.LayoutControlItem1.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(350, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(31, 32)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.[Default]
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CtlAMDP_Left
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(31, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(137, 32)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CtlAMDP_Right
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(223, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(127, 32)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'ctlLeftRight
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MinimumSize = New System.Drawing.Size(0, 32)
        Me.Name = "ctlLeftRight"
        Me.Size = New System.Drawing.Size(381, 32)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctlLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chkR As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkL As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ctlLabel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents CtlAMDP_Right As BelteZa.ctlAMDP
    Friend WithEvents CtlAMDP_Left As BelteZa.ctlAMDP
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class

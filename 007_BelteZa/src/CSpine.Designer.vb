<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CSpine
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
      Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
      Me.CtlDoublePlusMinus4 = New BelteZa.ctlDoublePlusMinus()
      Me.CtlDoublePlusMinus3 = New BelteZa.ctlDoublePlusMinus()
      Me.CtlDoublePlusMinus2 = New BelteZa.ctlDoublePlusMinus()
      Me.CtlDoublePlusMinus9 = New BelteZa.ctlDoublePlusMinus()
      Me.CtlDoublePlusMinus8 = New BelteZa.ctlDoublePlusMinus()
      Me.CtlDoublePlusMinus7 = New BelteZa.ctlDoublePlusMinus()
      Me.CtlDoublePlusMinus6 = New BelteZa.ctlDoublePlusMinus()
      Me.CtlDoublePlusMinus5 = New BelteZa.ctlDoublePlusMinus()
      Me.CtlDoublePlusMinus1 = New BelteZa.ctlDoublePlusMinus()
      Me.CtlPlusMinus1 = New BelteZa.ctlPlusMinus()
      Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
      Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
      Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
      Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
      Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
      Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
      Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
      Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
      Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
      Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
      Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
      Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
      Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
      Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
      Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
      CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.LayoutControl1.SuspendLayout()
      CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'LayoutControl1
      '
      Me.LayoutControl1.Controls.Add(Me.LabelControl1)
      Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus4)
      Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus3)
      Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus2)
      Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus9)
      Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus8)
      Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus7)
      Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus6)
      Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus5)
      Me.LayoutControl1.Controls.Add(Me.CtlDoublePlusMinus1)
      Me.LayoutControl1.Controls.Add(Me.CtlPlusMinus1)
      Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
      Me.LayoutControl1.Name = "LayoutControl1"
      Me.LayoutControl1.Root = Me.LayoutControlGroup1
      Me.LayoutControl1.Size = New System.Drawing.Size(628, 488)
      Me.LayoutControl1.TabIndex = 0
      Me.LayoutControl1.Text = "LayoutControl1"
      '
      'LabelControl1
      '
      Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
      Me.LabelControl1.Appearance.Options.UseFont = True
      Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
      Me.LabelControl1.Name = "LabelControl1"
      Me.LabelControl1.Size = New System.Drawing.Size(45, 13)
      Me.LabelControl1.StyleController = Me.LayoutControl1
      Me.LabelControl1.TabIndex = 25
      Me.LabelControl1.Text = "C/SPINE"
      '
      'CtlDoublePlusMinus4
      '
      Me.CtlDoublePlusMinus4.LeftValue = 0
      Me.CtlDoublePlusMinus4.localCaption = "Cervical distraction"
      Me.CtlDoublePlusMinus4.Location = New System.Drawing.Point(7, 205)
      Me.CtlDoublePlusMinus4.MaximumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus4.MinimumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus4.Name = "CtlDoublePlusMinus4"
      Me.CtlDoublePlusMinus4.RightValue = 0
      Me.CtlDoublePlusMinus4.Size = New System.Drawing.Size(614, 33)
      Me.CtlDoublePlusMinus4.TabIndex = 19
      '
      'CtlDoublePlusMinus3
      '
      Me.CtlDoublePlusMinus3.LeftValue = 0
      Me.CtlDoublePlusMinus3.localCaption = "Cervical doorbell"
      Me.CtlDoublePlusMinus3.Location = New System.Drawing.Point(7, 248)
      Me.CtlDoublePlusMinus3.MaximumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus3.MinimumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus3.Name = "CtlDoublePlusMinus3"
      Me.CtlDoublePlusMinus3.RightValue = 0
      Me.CtlDoublePlusMinus3.Size = New System.Drawing.Size(614, 33)
      Me.CtlDoublePlusMinus3.TabIndex = 18
      '
      'CtlDoublePlusMinus2
      '
      Me.CtlDoublePlusMinus2.LeftValue = 0
      Me.CtlDoublePlusMinus2.localCaption = "Cervical compression"
      Me.CtlDoublePlusMinus2.Location = New System.Drawing.Point(7, 162)
      Me.CtlDoublePlusMinus2.MaximumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus2.MinimumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus2.Name = "CtlDoublePlusMinus2"
      Me.CtlDoublePlusMinus2.RightValue = 0
      Me.CtlDoublePlusMinus2.Size = New System.Drawing.Size(614, 33)
      Me.CtlDoublePlusMinus2.TabIndex = 17
      '
      'CtlDoublePlusMinus9
      '
      Me.CtlDoublePlusMinus9.LeftValue = 0
      Me.CtlDoublePlusMinus9.localCaption = "C/S quadrant (Kemps)"
      Me.CtlDoublePlusMinus9.Location = New System.Drawing.Point(7, 76)
      Me.CtlDoublePlusMinus9.MaximumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus9.MinimumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus9.Name = "CtlDoublePlusMinus9"
      Me.CtlDoublePlusMinus9.RightValue = 0
      Me.CtlDoublePlusMinus9.Size = New System.Drawing.Size(614, 33)
      Me.CtlDoublePlusMinus9.TabIndex = 13
      '
      'CtlDoublePlusMinus8
      '
      Me.CtlDoublePlusMinus8.LeftValue = 0
      Me.CtlDoublePlusMinus8.localCaption = "Brachial plexus tension test"
      Me.CtlDoublePlusMinus8.Location = New System.Drawing.Point(7, 377)
      Me.CtlDoublePlusMinus8.MaximumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus8.MinimumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus8.Name = "CtlDoublePlusMinus8"
      Me.CtlDoublePlusMinus8.RightValue = 0
      Me.CtlDoublePlusMinus8.Size = New System.Drawing.Size(614, 33)
      Me.CtlDoublePlusMinus8.TabIndex = 12
      '
      'CtlDoublePlusMinus7
      '
      Me.CtlDoublePlusMinus7.LeftValue = 0
      Me.CtlDoublePlusMinus7.localCaption = "Spurlings"
      Me.CtlDoublePlusMinus7.Location = New System.Drawing.Point(7, 334)
      Me.CtlDoublePlusMinus7.MaximumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus7.MinimumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus7.Name = "CtlDoublePlusMinus7"
      Me.CtlDoublePlusMinus7.RightValue = 0
      Me.CtlDoublePlusMinus7.Size = New System.Drawing.Size(614, 33)
      Me.CtlDoublePlusMinus7.TabIndex = 11
      '
      'CtlDoublePlusMinus6
      '
      Me.CtlDoublePlusMinus6.LeftValue = 0
      Me.CtlDoublePlusMinus6.localCaption = "Jackson's"
      Me.CtlDoublePlusMinus6.Location = New System.Drawing.Point(7, 291)
      Me.CtlDoublePlusMinus6.MaximumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus6.MinimumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus6.Name = "CtlDoublePlusMinus6"
      Me.CtlDoublePlusMinus6.RightValue = 0
      Me.CtlDoublePlusMinus6.Size = New System.Drawing.Size(614, 33)
      Me.CtlDoublePlusMinus6.TabIndex = 10
      '
      'CtlDoublePlusMinus5
      '
      Me.CtlDoublePlusMinus5.LeftValue = 0
      Me.CtlDoublePlusMinus5.localCaption = "Max. Foram. Comp. C/S"
      Me.CtlDoublePlusMinus5.Location = New System.Drawing.Point(7, 119)
      Me.CtlDoublePlusMinus5.MaximumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus5.MinimumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus5.Name = "CtlDoublePlusMinus5"
      Me.CtlDoublePlusMinus5.RightValue = 0
      Me.CtlDoublePlusMinus5.Size = New System.Drawing.Size(614, 33)
      Me.CtlDoublePlusMinus5.TabIndex = 9
      '
      'CtlDoublePlusMinus1
      '
      Me.CtlDoublePlusMinus1.LeftValue = 0
      Me.CtlDoublePlusMinus1.localCaption = "Ulner nerve stretch test"
      Me.CtlDoublePlusMinus1.Location = New System.Drawing.Point(7, 420)
      Me.CtlDoublePlusMinus1.MaximumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus1.MinimumSize = New System.Drawing.Size(0, 33)
      Me.CtlDoublePlusMinus1.Name = "CtlDoublePlusMinus1"
      Me.CtlDoublePlusMinus1.RightValue = 0
      Me.CtlDoublePlusMinus1.Size = New System.Drawing.Size(614, 33)
      Me.CtlDoublePlusMinus1.TabIndex = 5
      '
      'CtlPlusMinus1
      '
      Me.CtlPlusMinus1.EditValue = 0
      Me.CtlPlusMinus1.Location = New System.Drawing.Point(166, 40)
      Me.CtlPlusMinus1.Margin = New System.Windows.Forms.Padding(1)
      Me.CtlPlusMinus1.Name = "CtlPlusMinus1"
      Me.CtlPlusMinus1.Size = New System.Drawing.Size(450, 26)
      Me.CtlPlusMinus1.TabIndex = 4
      '
      'LayoutControlGroup1
      '
      Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
      Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
      Me.LayoutControlGroup1.GroupBordersVisible = False
      Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem22, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.LayoutControlItem10})
      Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
      Me.LayoutControlGroup1.Name = "Root"
      Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
      Me.LayoutControlGroup1.Size = New System.Drawing.Size(628, 488)
      Me.LayoutControlGroup1.Text = "Root"
      Me.LayoutControlGroup1.TextVisible = False
      '
      'LayoutControlItem1
      '
      Me.LayoutControlItem1.Control = Me.CtlPlusMinus1
      Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
      Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 33)
      Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 36)
      Me.LayoutControlItem1.MinSize = New System.Drawing.Size(274, 36)
      Me.LayoutControlItem1.Name = "LayoutControlItem1"
      Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 5, 5)
      Me.LayoutControlItem1.Size = New System.Drawing.Size(624, 36)
      Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
      Me.LayoutControlItem1.Text = "Valsalva"
      Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
      Me.LayoutControlItem1.TextSize = New System.Drawing.Size(154, 13)
      Me.LayoutControlItem1.TextToControlDistance = 0
      '
      'LayoutControlItem6
      '
      Me.LayoutControlItem6.Control = Me.CtlDoublePlusMinus5
      Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
      Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 112)
      Me.LayoutControlItem6.Name = "LayoutControlItem6"
      Me.LayoutControlItem6.Size = New System.Drawing.Size(624, 43)
      Me.LayoutControlItem6.Text = "LayoutControlItem6"
      Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem6.TextToControlDistance = 0
      Me.LayoutControlItem6.TextVisible = False
      '
      'LayoutControlItem7
      '
      Me.LayoutControlItem7.Control = Me.CtlDoublePlusMinus6
      Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
      Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 284)
      Me.LayoutControlItem7.Name = "LayoutControlItem7"
      Me.LayoutControlItem7.Size = New System.Drawing.Size(624, 43)
      Me.LayoutControlItem7.Text = "LayoutControlItem7"
      Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem7.TextToControlDistance = 0
      Me.LayoutControlItem7.TextVisible = False
      '
      'LayoutControlItem8
      '
      Me.LayoutControlItem8.Control = Me.CtlDoublePlusMinus7
      Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
      Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 327)
      Me.LayoutControlItem8.Name = "LayoutControlItem8"
      Me.LayoutControlItem8.Size = New System.Drawing.Size(624, 43)
      Me.LayoutControlItem8.Text = "LayoutControlItem8"
      Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem8.TextToControlDistance = 0
      Me.LayoutControlItem8.TextVisible = False
      '
      'LayoutControlItem9
      '
      Me.LayoutControlItem9.Control = Me.CtlDoublePlusMinus8
      Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
      Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 370)
      Me.LayoutControlItem9.Name = "LayoutControlItem9"
      Me.LayoutControlItem9.Size = New System.Drawing.Size(624, 43)
      Me.LayoutControlItem9.Text = "LayoutControlItem9"
      Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem9.TextToControlDistance = 0
      Me.LayoutControlItem9.TextVisible = False
      '
      'LayoutControlItem14
      '
      Me.LayoutControlItem14.Control = Me.CtlDoublePlusMinus2
      Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
      Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 155)
      Me.LayoutControlItem14.Name = "LayoutControlItem14"
      Me.LayoutControlItem14.Size = New System.Drawing.Size(624, 43)
      Me.LayoutControlItem14.Text = "LayoutControlItem14"
      Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem14.TextToControlDistance = 0
      Me.LayoutControlItem14.TextVisible = False
      '
      'LayoutControlItem15
      '
      Me.LayoutControlItem15.Control = Me.CtlDoublePlusMinus3
      Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
      Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 241)
      Me.LayoutControlItem15.Name = "LayoutControlItem15"
      Me.LayoutControlItem15.Size = New System.Drawing.Size(624, 43)
      Me.LayoutControlItem15.Text = "LayoutControlItem15"
      Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem15.TextToControlDistance = 0
      Me.LayoutControlItem15.TextVisible = False
      '
      'LayoutControlItem16
      '
      Me.LayoutControlItem16.Control = Me.CtlDoublePlusMinus4
      Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
      Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 198)
      Me.LayoutControlItem16.Name = "LayoutControlItem16"
      Me.LayoutControlItem16.Size = New System.Drawing.Size(624, 43)
      Me.LayoutControlItem16.Text = "LayoutControlItem16"
      Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem16.TextToControlDistance = 0
      Me.LayoutControlItem16.TextVisible = False
      '
      'EmptySpaceItem1
      '
      Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
      Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 456)
      Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
      Me.EmptySpaceItem1.Size = New System.Drawing.Size(624, 28)
      Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
      Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
      '
      'LayoutControlItem2
      '
      Me.LayoutControlItem2.Control = Me.CtlDoublePlusMinus1
      Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
      Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 413)
      Me.LayoutControlItem2.Name = "LayoutControlItem2"
      Me.LayoutControlItem2.Size = New System.Drawing.Size(624, 43)
      Me.LayoutControlItem2.Text = "LayoutControlItem2"
      Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem2.TextToControlDistance = 0
      Me.LayoutControlItem2.TextVisible = False
      '
      'LayoutControlItem22
      '
      Me.LayoutControlItem22.Control = Me.LabelControl1
      Me.LayoutControlItem22.CustomizationFormText = "L/SPINE-PELVIS"
      Me.LayoutControlItem22.FillControlToClientArea = False
      Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
      Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(167, 0)
      Me.LayoutControlItem22.MinSize = New System.Drawing.Size(167, 33)
      Me.LayoutControlItem22.Name = "LayoutControlItem22"
      Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
      Me.LayoutControlItem22.Size = New System.Drawing.Size(167, 33)
      Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
      Me.LayoutControlItem22.Text = "L/SPINE-PELVIS"
      Me.LayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
      Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem22.TextToControlDistance = 0
      Me.LayoutControlItem22.TextVisible = False
      Me.LayoutControlItem22.TrimClientAreaToControl = False
      '
      'SimpleLabelItem1
      '
      Me.SimpleLabelItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
      Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
      Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = True
      Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
      Me.SimpleLabelItem1.CustomizationFormText = "Left"
      Me.SimpleLabelItem1.Location = New System.Drawing.Point(167, 0)
      Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
      Me.SimpleLabelItem1.Size = New System.Drawing.Size(218, 33)
      Me.SimpleLabelItem1.Text = "Left"
      Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(30, 13)
      '
      'SimpleLabelItem2
      '
      Me.SimpleLabelItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
      Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
      Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseTextOptions = True
      Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
      Me.SimpleLabelItem2.CustomizationFormText = "Right"
      Me.SimpleLabelItem2.Location = New System.Drawing.Point(385, 0)
      Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
      Me.SimpleLabelItem2.Size = New System.Drawing.Size(239, 33)
      Me.SimpleLabelItem2.Text = "Right"
      Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(30, 13)
      '
      'LayoutControlItem10
      '
      Me.LayoutControlItem10.Control = Me.CtlDoublePlusMinus9
      Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
      Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 69)
      Me.LayoutControlItem10.Name = "LayoutControlItem10"
      Me.LayoutControlItem10.Size = New System.Drawing.Size(624, 43)
      Me.LayoutControlItem10.Text = "LayoutControlItem10"
      Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
      Me.LayoutControlItem10.TextToControlDistance = 0
      Me.LayoutControlItem10.TextVisible = False
      '
      'CSpine
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.Controls.Add(Me.LayoutControl1)
      Me.Name = "CSpine"
      Me.Size = New System.Drawing.Size(628, 488)
      CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.LayoutControl1.ResumeLayout(False)
      CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CtlDoublePlusMinus2 As ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus9 As ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus8 As ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus7 As ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus6 As ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus5 As ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus1 As ctlDoublePlusMinus
    Friend WithEvents CtlPlusMinus1 As ctlPlusMinus
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CtlDoublePlusMinus4 As ctlDoublePlusMinus
    Friend WithEvents CtlDoublePlusMinus3 As ctlDoublePlusMinus
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
End Class

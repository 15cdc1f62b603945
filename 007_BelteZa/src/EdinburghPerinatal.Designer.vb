<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EdinburghPerinatal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EdinburghPerinatal))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.Question2 = New BelteZa.EP_3210()
        Me.Question1 = New BelteZa.EP_3210()
        Me.Question10 = New BelteZa.EP_3210()
        Me.Question9 = New BelteZa.EP_3210()
        Me.Question8 = New BelteZa.EP_3210()
        Me.Question7 = New BelteZa.EP_3210()
        Me.Question6 = New BelteZa.EP_3210()
        Me.lblScore = New DevExpress.XtraEditors.LabelControl()
        Me.Question5 = New BelteZa.EP_3210()
        Me.Question4 = New BelteZa.EP_3210()
        Me.Question3 = New BelteZa.EP_3210()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.InfoLabel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.Question2)
        Me.LayoutControl1.Controls.Add(Me.Question1)
        Me.LayoutControl1.Controls.Add(Me.Question10)
        Me.LayoutControl1.Controls.Add(Me.Question9)
        Me.LayoutControl1.Controls.Add(Me.Question8)
        Me.LayoutControl1.Controls.Add(Me.Question7)
        Me.LayoutControl1.Controls.Add(Me.Question6)
        Me.LayoutControl1.Controls.Add(Me.lblScore)
        Me.LayoutControl1.Controls.Add(Me.Question5)
        Me.LayoutControl1.Controls.Add(Me.Question4)
        Me.LayoutControl1.Controls.Add(Me.Question3)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1311, 215, 593, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(990, 607)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(20, 20)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(950, 234)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(12, 570)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(155, 22)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 25
        Me.btnPrint.Text = "Print"
        '
        'Question2
        '
        Me.Question2.EditValue = -1
        Me.Question2.Location = New System.Drawing.Point(24, 439)
        Me.Question2.Name = "Question2"
        Me.Question2.Size = New System.Drawing.Size(304, 98)
        Me.Question2.TabIndex = 24
        '
        'Question1
        '
        Me.Question1.EditValue = -1
        Me.Question1.Location = New System.Drawing.Point(24, 319)
        Me.Question1.Name = "Question1"
        Me.Question1.Size = New System.Drawing.Size(304, 98)
        Me.Question1.TabIndex = 23
        '
        'Question10
        '
        Me.Question10.EditValue = -1
        Me.Question10.Location = New System.Drawing.Point(399, 439)
        Me.Question10.Name = "Question10"
        Me.Question10.Size = New System.Drawing.Size(567, 98)
        Me.Question10.TabIndex = 22
        '
        'Question9
        '
        Me.Question9.EditValue = -1
        Me.Question9.Location = New System.Drawing.Point(24, 439)
        Me.Question9.Name = "Question9"
        Me.Question9.Size = New System.Drawing.Size(371, 98)
        Me.Question9.TabIndex = 21
        '
        'Question8
        '
        Me.Question8.EditValue = -1
        Me.Question8.Location = New System.Drawing.Point(399, 319)
        Me.Question8.Name = "Question8"
        Me.Question8.Size = New System.Drawing.Size(567, 98)
        Me.Question8.TabIndex = 20
        '
        'Question7
        '
        Me.Question7.EditValue = -1
        Me.Question7.Location = New System.Drawing.Point(24, 319)
        Me.Question7.Name = "Question7"
        Me.Question7.Size = New System.Drawing.Size(371, 98)
        Me.Question7.TabIndex = 19
        '
        'Question6
        '
        Me.Question6.EditValue = -1
        Me.Question6.Location = New System.Drawing.Point(640, 439)
        Me.Question6.Name = "Question6"
        Me.Question6.Size = New System.Drawing.Size(326, 98)
        Me.Question6.TabIndex = 18
        '
        'lblScore
        '
        Me.lblScore.Location = New System.Drawing.Point(171, 570)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(807, 25)
        Me.lblScore.StyleController = Me.LayoutControl1
        Me.lblScore.TabIndex = 26
        Me.lblScore.Text = "Score:"
        '
        'Question5
        '
        Me.Question5.EditValue = -1
        Me.Question5.Location = New System.Drawing.Point(640, 319)
        Me.Question5.Name = "Question5"
        Me.Question5.Size = New System.Drawing.Size(326, 98)
        Me.Question5.TabIndex = 17
        '
        'Question4
        '
        Me.Question4.EditValue = -1
        Me.Question4.Location = New System.Drawing.Point(332, 439)
        Me.Question4.Name = "Question4"
        Me.Question4.Size = New System.Drawing.Size(304, 98)
        Me.Question4.TabIndex = 16
        '
        'Question3
        '
        Me.Question3.EditValue = -1
        Me.Question3.Location = New System.Drawing.Point(332, 319)
        Me.Question3.Name = "Question3"
        Me.Question3.Size = New System.Drawing.Size(304, 98)
        Me.Question3.TabIndex = 15
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.DefaultLayoutType = DevExpress.XtraLayout.Utils.LayoutType.Horizontal
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.InfoLabel, Me.TabbedControlGroup1, Me.SimpleLabelItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(990, 607)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 541)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(485, 17)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnPrint
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 558)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsPrint.AllowPrint = False
        Me.LayoutControlItem1.Size = New System.Drawing.Size(159, 29)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblScore
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(159, 558)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(35, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(811, 29)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'InfoLabel
        '
        Me.InfoLabel.Control = Me.LabelControl1
        Me.InfoLabel.CustomizationFormText = "InfoLabel"
        Me.InfoLabel.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.InfoLabel.Size = New System.Drawing.Size(970, 254)
        Me.InfoLabel.TextSize = New System.Drawing.Size(0, 0)
        Me.InfoLabel.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 254)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(970, 287)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem10, Me.LayoutControlItem7, Me.LayoutControlItem9})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(946, 240)
        Me.LayoutControlGroup2.Text = "Questions 7-10"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.Question8
        Me.LayoutControlItem8.CustomizationFormText = "I have felt sad or miserable"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(375, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(375, 120)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(285, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(571, 120)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "9) I have felt sad or miserable"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(304, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.Question7
        Me.LayoutControlItem7.CustomizationFormText = "I have been so unhappy that I have had difficulty sleeping"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(375, 120)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(285, 120)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(375, 120)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "7) I have been so unhappy that I have had difficulty sleeping"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(304, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.Question10
        Me.LayoutControlItem10.CustomizationFormText = "The thought of harming myself has occurred to me"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(375, 120)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(375, 120)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(285, 120)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(571, 120)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "10) The thought of harming myself has occurred to me"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(304, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.Question9
        Me.LayoutControlItem9.CustomizationFormText = "I have been so unhappy that I have been crying"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(375, 120)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(285, 120)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(375, 120)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "8) I have been so unhappy that I have been crying"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(304, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(946, 240)
        Me.LayoutControlGroup3.Text = "Questions 1-6"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.Question1
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 120)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(308, 120)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(308, 120)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "1) I have been able to laugh and see the funny side of things"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(304, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.Question2
        Me.LayoutControlItem12.CustomizationFormText = "I have looked forward with enjoyment to things"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 120)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(308, 120)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(308, 120)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "2) I have looked forward with enjoyment to things"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(304, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.Question4
        Me.LayoutControlItem4.CustomizationFormText = "I have been anxious or worried for no good reason"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(308, 120)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 120)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(308, 120)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(308, 120)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "4) I have been anxious or worried for no good reason"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(304, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.Question3
        Me.LayoutControlItem3.CustomizationFormText = "I have blamed myself unnecessarily when things went wrong"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(308, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 120)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(308, 120)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(308, 120)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "3) I have blamed myself unnecessarily when things went wrong"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(304, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.Question6
        Me.LayoutControlItem6.CustomizationFormText = "Things have been getting on top of me"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(616, 120)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 120)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(308, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(330, 120)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "6) Things have been getting on top of me"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(304, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.Question5
        Me.LayoutControlItem5.CustomizationFormText = "I have felt scared or panicky for no very good reason"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(616, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 120)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(308, 120)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(330, 120)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "5) I have felt scared or panicky for no very good reason"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(304, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(485, 541)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.OptionsPrint.AllowPrint = False
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(485, 17)
        Me.SimpleLabelItem1.Text = "Questions 7-10 on next Tab >>>"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(304, 13)
        '
        'EdinburghPerinatal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "EdinburghPerinatal"
        Me.Size = New System.Drawing.Size(990, 607)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Question3 As EP_3210
    Friend WithEvents Question4 As EP_3210
    Friend WithEvents Question6 As EP_3210
    Friend WithEvents Question5 As EP_3210
    Friend WithEvents Question7 As EP_3210
    Friend WithEvents Question8 As EP_3210
    Friend WithEvents Question9 As EP_3210
    Friend WithEvents Question10 As EP_3210
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents Question1 As EP_3210
    Friend WithEvents Question2 As EP_3210
    Friend WithEvents lblScore As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoLabel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
End Class

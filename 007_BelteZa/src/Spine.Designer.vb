<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Spine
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
        Me.CtlLeftRight1 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight2 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight3 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight4 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight5 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight6 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight7 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight8 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight9 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight10 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight11 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight12 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight13 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight14 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight15 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight16 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight17 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight18 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight19 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight20 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight21 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight22 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight23 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight24 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight25 = New BelteZa.ctlLeftRight()
        Me.CtlLeftRight26 = New BelteZa.ctlLeftRight()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem0 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight1)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight2)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight3)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight4)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight5)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight6)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight7)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight8)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight9)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight10)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight11)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight12)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight13)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight14)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight15)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight16)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight17)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight18)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight19)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight20)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight21)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight22)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight23)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight24)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight25)
        Me.LayoutControl1.Controls.Add(Me.CtlLeftRight26)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(435, 898)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(421, 13)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "MANIPULATION"
        '
        'CtlLeftRight1
        '
        Me.CtlLeftRight1.Caption = "C0/C1"
        Me.CtlLeftRight1.Name = "CtlLeftRight1"
        Me.CtlLeftRight1.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight1.TabIndex = 1
        '
        'CtlLeftRight2
        '
        Me.CtlLeftRight2.Caption = "C1/C2"
        Me.CtlLeftRight2.Name = "CtlLeftRight2"
        Me.CtlLeftRight2.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight2.TabIndex = 2
        '
        'CtlLeftRight3
        '
        Me.CtlLeftRight3.Caption = "C2/C3"
        Me.CtlLeftRight3.Name = "CtlLeftRight3"
        Me.CtlLeftRight3.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight3.TabIndex = 3
        '
        'CtlLeftRight4
        '
        Me.CtlLeftRight4.Caption = "C3/C4"
        Me.CtlLeftRight4.Name = "CtlLeftRight4"
        Me.CtlLeftRight4.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight4.TabIndex = 4
        '
        'CtlLeftRight5
        '
        Me.CtlLeftRight5.Caption = "C4/C5"
        Me.CtlLeftRight5.Name = "CtlLeftRight5"
        Me.CtlLeftRight5.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight5.TabIndex = 5
        '
        'CtlLeftRight6
        '
        Me.CtlLeftRight6.Caption = "C5/C6"
        Me.CtlLeftRight6.Name = "CtlLeftRight6"
        Me.CtlLeftRight6.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight6.TabIndex = 6
        '
        'CtlLeftRight7
        '
        Me.CtlLeftRight7.Caption = "C6/C7"
        Me.CtlLeftRight7.Name = "CtlLeftRight7"
        Me.CtlLeftRight7.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight7.TabIndex = 7
        '
        'CtlLeftRight8
        '
        Me.CtlLeftRight8.Caption = "C7/T1"
        Me.CtlLeftRight8.Name = "CtlLeftRight8"
        Me.CtlLeftRight8.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight8.TabIndex = 8
        '
        'CtlLeftRight9
        '
        Me.CtlLeftRight9.Caption = "T1/T2"
        Me.CtlLeftRight9.Name = "CtlLeftRight9"
        Me.CtlLeftRight9.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight9.TabIndex = 9
        '
        'CtlLeftRight10
        '
        Me.CtlLeftRight10.Caption = "T2/T3"
        Me.CtlLeftRight10.Name = "CtlLeftRight10"
        Me.CtlLeftRight10.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight10.TabIndex = 10
        '
        'CtlLeftRight11
        '
        Me.CtlLeftRight11.Caption = "T3/T4"
        Me.CtlLeftRight11.Name = "CtlLeftRight11"
        Me.CtlLeftRight11.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight11.TabIndex = 11
        '
        'CtlLeftRight12
        '
        Me.CtlLeftRight12.Caption = "T4/T5"
        Me.CtlLeftRight12.Name = "CtlLeftRight12"
        Me.CtlLeftRight12.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight12.TabIndex = 12
        '
        'CtlLeftRight13
        '
        Me.CtlLeftRight13.Caption = "T5/T6"
        Me.CtlLeftRight13.Name = "CtlLeftRight13"
        Me.CtlLeftRight13.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight13.TabIndex = 13
        '
        'CtlLeftRight14
        '
        Me.CtlLeftRight14.Caption = "T6/T7"
        Me.CtlLeftRight14.Name = "CtlLeftRight14"
        Me.CtlLeftRight14.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight14.TabIndex = 14
        '
        'CtlLeftRight15
        '
        Me.CtlLeftRight15.Caption = "T7/T8"
        Me.CtlLeftRight15.Name = "CtlLeftRight15"
        Me.CtlLeftRight15.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight15.TabIndex = 15
        '
        'CtlLeftRight16
        '
        Me.CtlLeftRight16.Caption = "T8/T9"
        Me.CtlLeftRight16.Name = "CtlLeftRight16"
        Me.CtlLeftRight16.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight16.TabIndex = 16
        '
        'CtlLeftRight17
        '
        Me.CtlLeftRight17.Caption = "T9/T10"
        Me.CtlLeftRight17.Name = "CtlLeftRight17"
        Me.CtlLeftRight17.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight17.TabIndex = 17
        '
        'CtlLeftRight18
        '
        Me.CtlLeftRight18.Caption = "T10/T11"
        Me.CtlLeftRight18.Name = "CtlLeftRight18"
        Me.CtlLeftRight18.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight18.TabIndex = 18
        '
        'CtlLeftRight19
        '
        Me.CtlLeftRight19.Caption = "T11/T12"
        Me.CtlLeftRight19.Name = "CtlLeftRight19"
        Me.CtlLeftRight19.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight19.TabIndex = 19
        '
        'CtlLeftRight20
        '
        Me.CtlLeftRight20.Caption = "T12/L1"
        Me.CtlLeftRight20.Name = "CtlLeftRight20"
        Me.CtlLeftRight20.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight20.TabIndex = 20
        '
        'CtlLeftRight21
        '
        Me.CtlLeftRight21.Caption = "L1/L2"
        Me.CtlLeftRight21.Name = "CtlLeftRight21"
        Me.CtlLeftRight21.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight21.TabIndex = 21
        '
        'CtlLeftRight22
        '
        Me.CtlLeftRight22.Caption = "L2/L3"
        Me.CtlLeftRight22.Name = "CtlLeftRight22"
        Me.CtlLeftRight22.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight22.TabIndex = 22
        '
        'CtlLeftRight23
        '
        Me.CtlLeftRight23.Caption = "L3/L4"
        Me.CtlLeftRight23.Name = "CtlLeftRight23"
        Me.CtlLeftRight23.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight23.TabIndex = 23
        '
        'CtlLeftRight24
        '
        Me.CtlLeftRight24.Caption = "L4/L5"
        Me.CtlLeftRight24.Name = "CtlLeftRight24"
        Me.CtlLeftRight24.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight24.TabIndex = 24
        '
        'CtlLeftRight25
        '
        Me.CtlLeftRight25.Caption = "L5/S1"
        Me.CtlLeftRight25.Name = "CtlLeftRight25"
        Me.CtlLeftRight25.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight25.TabIndex = 25
        '
        'CtlLeftRight26
        '
        Me.CtlLeftRight26.Caption = "SIJ"
        Me.CtlLeftRight26.Name = "CtlLeftRight26"
        Me.CtlLeftRight26.Size = New System.Drawing.Size(421, 33)
        Me.CtlLeftRight26.TabIndex = 26
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem0, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem0
        '
        Me.LayoutControlItem0.Control = Me.LabelControl1
        Me.LayoutControlItem0.Name = "LayoutControlItem0"
        Me.LayoutControlItem0.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CtlLeftRight1
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CtlLeftRight2
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CtlLeftRight3
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CtlLeftRight4
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CtlLeftRight5
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CtlLeftRight6
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CtlLeftRight7
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.CtlLeftRight8
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.CtlLeftRight9
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.CtlLeftRight10
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.CtlLeftRight11
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.CtlLeftRight12
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.CtlLeftRight13
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CtlLeftRight14
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.CtlLeftRight15
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.CtlLeftRight16
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.CtlLeftRight17
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.CtlLeftRight18
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.CtlLeftRight19
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.CtlLeftRight20
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.CtlLeftRight21
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.CtlLeftRight22
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.CtlLeftRight23
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.CtlLeftRight24
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.CtlLeftRight25
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.CtlLeftRight26
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.TextVisible = False
        '
        'Spine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Spine"
        Me.Size = New System.Drawing.Size(435, 898)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtlLeftRight1 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight2 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight3 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight4 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight5 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight6 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight7 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight8 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight9 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight10 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight11 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight12 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight13 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight14 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight15 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight16 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight17 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight18 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight19 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight20 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight21 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight22 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight23 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight24 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight25 As BelteZa.ctlLeftRight
    Friend WithEvents CtlLeftRight26 As BelteZa.ctlLeftRight
    Friend WithEvents LayoutControlItem0 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
End Class

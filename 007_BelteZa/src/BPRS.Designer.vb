<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BPRS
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.RbBPRS18 = New BelteZa.rbBPRS()
        Me.RbBPRS17 = New BelteZa.rbBPRS()
        Me.RbBPRS16 = New BelteZa.rbBPRS()
        Me.RbBPRS15 = New BelteZa.rbBPRS()
        Me.RbBPRS14 = New BelteZa.rbBPRS()
        Me.RbBPRS13 = New BelteZa.rbBPRS()
        Me.RbBPRS12 = New BelteZa.rbBPRS()
        Me.RbBPRS11 = New BelteZa.rbBPRS()
        Me.RbBPRS10 = New BelteZa.rbBPRS()
        Me.RbBPRS9 = New BelteZa.rbBPRS()
        Me.RbBPRS8 = New BelteZa.rbBPRS()
        Me.RbBPRS7 = New BelteZa.rbBPRS()
        Me.RbBPRS6 = New BelteZa.rbBPRS()
        Me.RbBPRS5 = New BelteZa.rbBPRS()
        Me.RbBPRS4 = New BelteZa.rbBPRS()
        Me.RbBPRS3 = New BelteZa.rbBPRS()
        Me.RbBPRS2 = New BelteZa.rbBPRS()
        Me.RbBPRS1 = New BelteZa.rbBPRS()
        Me.lblInfoDescription = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnPrintLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutGroupCaption.Options.UseForeColor = True
        Me.LayoutControl1.Appearance.DisabledLayoutItem.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LayoutControl1.Appearance.DisabledLayoutItem.Options.UseForeColor = True
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS18)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS17)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS16)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS15)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS14)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS13)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS12)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS11)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS10)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS9)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS8)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS7)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS6)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS5)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS4)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS3)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS2)
        Me.LayoutControl1.Controls.Add(Me.RbBPRS1)
        Me.LayoutControl1.Controls.Add(Me.lblInfoDescription)
        Me.LayoutControl1.Controls.Add(Me.lblInfo)
        Me.LayoutControl1.Controls.Add(Me.LabelControl18)
        Me.LayoutControl1.Controls.Add(Me.LabelControl17)
        Me.LayoutControl1.Controls.Add(Me.LabelControl16)
        Me.LayoutControl1.Controls.Add(Me.LabelControl15)
        Me.LayoutControl1.Controls.Add(Me.LabelControl14)
        Me.LayoutControl1.Controls.Add(Me.LabelControl13)
        Me.LayoutControl1.Controls.Add(Me.LabelControl12)
        Me.LayoutControl1.Controls.Add(Me.LabelControl11)
        Me.LayoutControl1.Controls.Add(Me.LabelControl10)
        Me.LayoutControl1.Controls.Add(Me.LabelControl9)
        Me.LayoutControl1.Controls.Add(Me.LabelControl8)
        Me.LayoutControl1.Controls.Add(Me.LabelControl7)
        Me.LayoutControl1.Controls.Add(Me.LabelControl6)
        Me.LayoutControl1.Controls.Add(Me.LabelControl5)
        Me.LayoutControl1.Controls.Add(Me.LabelControl4)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(936, 540)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnPrint
        '
        Me.btnPrint.Image = Global.BelteZa.My.Resources.Resources.printer_16
        Me.btnPrint.Location = New System.Drawing.Point(811, 7)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(119, 22)
        Me.btnPrint.StyleController = Me.LayoutControl1
        Me.btnPrint.TabIndex = 65
        Me.btnPrint.Text = "Print"
        '
        'RbBPRS18
        '
        Me.RbBPRS18.Location = New System.Drawing.Point(184, 514)
        Me.RbBPRS18.Name = "RbBPRS18"
        Me.RbBPRS18.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS18.TabIndex = 64
        '
        'RbBPRS17
        '
        Me.RbBPRS17.Location = New System.Drawing.Point(184, 486)
        Me.RbBPRS17.Name = "RbBPRS17"
        Me.RbBPRS17.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS17.TabIndex = 63
        '
        'RbBPRS16
        '
        Me.RbBPRS16.Location = New System.Drawing.Point(184, 458)
        Me.RbBPRS16.Name = "RbBPRS16"
        Me.RbBPRS16.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS16.TabIndex = 62
        '
        'RbBPRS15
        '
        Me.RbBPRS15.Location = New System.Drawing.Point(184, 430)
        Me.RbBPRS15.Name = "RbBPRS15"
        Me.RbBPRS15.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS15.TabIndex = 61
        '
        'RbBPRS14
        '
        Me.RbBPRS14.Location = New System.Drawing.Point(184, 402)
        Me.RbBPRS14.Name = "RbBPRS14"
        Me.RbBPRS14.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS14.TabIndex = 60
        '
        'RbBPRS13
        '
        Me.RbBPRS13.Location = New System.Drawing.Point(184, 374)
        Me.RbBPRS13.Name = "RbBPRS13"
        Me.RbBPRS13.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS13.TabIndex = 59
        '
        'RbBPRS12
        '
        Me.RbBPRS12.Location = New System.Drawing.Point(184, 346)
        Me.RbBPRS12.Name = "RbBPRS12"
        Me.RbBPRS12.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS12.TabIndex = 58
        '
        'RbBPRS11
        '
        Me.RbBPRS11.Location = New System.Drawing.Point(184, 318)
        Me.RbBPRS11.Name = "RbBPRS11"
        Me.RbBPRS11.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS11.TabIndex = 57
        '
        'RbBPRS10
        '
        Me.RbBPRS10.Location = New System.Drawing.Point(184, 290)
        Me.RbBPRS10.Name = "RbBPRS10"
        Me.RbBPRS10.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS10.TabIndex = 56
        '
        'RbBPRS9
        '
        Me.RbBPRS9.Location = New System.Drawing.Point(184, 262)
        Me.RbBPRS9.Name = "RbBPRS9"
        Me.RbBPRS9.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS9.TabIndex = 55
        '
        'RbBPRS8
        '
        Me.RbBPRS8.Location = New System.Drawing.Point(184, 234)
        Me.RbBPRS8.Name = "RbBPRS8"
        Me.RbBPRS8.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS8.TabIndex = 54
        '
        'RbBPRS7
        '
        Me.RbBPRS7.Location = New System.Drawing.Point(184, 206)
        Me.RbBPRS7.Name = "RbBPRS7"
        Me.RbBPRS7.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS7.TabIndex = 53
        '
        'RbBPRS6
        '
        Me.RbBPRS6.Location = New System.Drawing.Point(184, 179)
        Me.RbBPRS6.Name = "RbBPRS6"
        Me.RbBPRS6.Size = New System.Drawing.Size(749, 22)
        Me.RbBPRS6.TabIndex = 52
        '
        'RbBPRS5
        '
        Me.RbBPRS5.Location = New System.Drawing.Point(184, 151)
        Me.RbBPRS5.Name = "RbBPRS5"
        Me.RbBPRS5.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS5.TabIndex = 51
        '
        'RbBPRS4
        '
        Me.RbBPRS4.Location = New System.Drawing.Point(184, 124)
        Me.RbBPRS4.Name = "RbBPRS4"
        Me.RbBPRS4.Size = New System.Drawing.Size(749, 22)
        Me.RbBPRS4.TabIndex = 50
        '
        'RbBPRS3
        '
        Me.RbBPRS3.Location = New System.Drawing.Point(184, 96)
        Me.RbBPRS3.Name = "RbBPRS3"
        Me.RbBPRS3.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS3.TabIndex = 49
        '
        'RbBPRS2
        '
        Me.RbBPRS2.Location = New System.Drawing.Point(184, 68)
        Me.RbBPRS2.Name = "RbBPRS2"
        Me.RbBPRS2.Size = New System.Drawing.Size(749, 23)
        Me.RbBPRS2.TabIndex = 48
        '
        'RbBPRS1
        '
        Me.RbBPRS1.Location = New System.Drawing.Point(184, 37)
        Me.RbBPRS1.Name = "RbBPRS1"
        Me.RbBPRS1.Size = New System.Drawing.Size(749, 26)
        Me.RbBPRS1.TabIndex = 47
        '
        'lblInfoDescription
        '
        Me.lblInfoDescription.Location = New System.Drawing.Point(187, 7)
        Me.lblInfoDescription.Name = "lblInfoDescription"
        Me.lblInfoDescription.Size = New System.Drawing.Size(53, 13)
        Me.lblInfoDescription.StyleController = Me.LayoutControl1
        Me.lblInfoDescription.TabIndex = 46
        Me.lblInfoDescription.Text = "Description"
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.Location = New System.Drawing.Point(7, 7)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(169, 22)
        Me.lblInfo.StyleController = Me.LayoutControl1
        Me.lblInfo.TabIndex = 45
        Me.lblInfo.Text = "Symptom: "
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(7, 517)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl18.StyleController = Me.LayoutControl1
        Me.LabelControl18.TabIndex = 44
        Me.LabelControl18.Text = "Disorientation"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(7, 489)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl17.StyleController = Me.LayoutControl1
        Me.LabelControl17.TabIndex = 43
        Me.LabelControl17.Text = "Excitement"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(7, 461)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl16.StyleController = Me.LayoutControl1
        Me.LabelControl16.TabIndex = 42
        Me.LabelControl16.Text = "Blunted affect"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(7, 433)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl15.StyleController = Me.LayoutControl1
        Me.LabelControl15.TabIndex = 41
        Me.LabelControl15.Text = "Unusual thought content"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(7, 405)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl14.StyleController = Me.LayoutControl1
        Me.LabelControl14.TabIndex = 40
        Me.LabelControl14.Text = "Uncooperativeness"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(7, 377)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl13.StyleController = Me.LayoutControl1
        Me.LabelControl13.TabIndex = 39
        Me.LabelControl13.Text = "Motor retardation"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(7, 349)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl12.StyleController = Me.LayoutControl1
        Me.LabelControl12.TabIndex = 38
        Me.LabelControl12.Text = "Hallucinatory behaviour"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(7, 321)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl11.StyleController = Me.LayoutControl1
        Me.LabelControl11.TabIndex = 37
        Me.LabelControl11.Text = "Suspiciousness"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(7, 293)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl10.StyleController = Me.LayoutControl1
        Me.LabelControl10.TabIndex = 36
        Me.LabelControl10.Text = "Hostility"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(7, 265)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl9.StyleController = Me.LayoutControl1
        Me.LabelControl9.TabIndex = 35
        Me.LabelControl9.Text = "Depressive mood"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(7, 237)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl8.StyleController = Me.LayoutControl1
        Me.LabelControl8.TabIndex = 34
        Me.LabelControl8.Text = "Grandiosity"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(7, 209)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl7.StyleController = Me.LayoutControl1
        Me.LabelControl7.TabIndex = 33
        Me.LabelControl7.Text = "Mannerisms and posturing"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(7, 182)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(169, 16)
        Me.LabelControl6.StyleController = Me.LayoutControl1
        Me.LabelControl6.TabIndex = 32
        Me.LabelControl6.Text = "Tension"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(7, 154)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl5.StyleController = Me.LayoutControl1
        Me.LabelControl5.TabIndex = 31
        Me.LabelControl5.Text = "Guilt feeling"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(7, 127)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(169, 16)
        Me.LabelControl4.StyleController = Me.LayoutControl1
        Me.LabelControl4.TabIndex = 30
        Me.LabelControl4.Text = "Conceptual disorganisation"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(7, 99)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl3.StyleController = Me.LayoutControl1
        Me.LabelControl3.TabIndex = 29
        Me.LabelControl3.Text = "Emotional withdrawal"
        '
        'LabelControl2
        '
        Me.LabelControl2.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl2.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(7, 71)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(169, 17)
        Me.LabelControl2.StyleController = Me.LayoutControl1
        Me.LabelControl2.TabIndex = 28
        Me.LabelControl2.Text = "Anxiety"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Image = Global.BelteZa.My.Resources.Resources.information
        Me.LabelControl1.Appearance.Options.UseImage = True
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.LineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl1.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(7, 40)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(169, 20)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Appearance.Image = Global.BelteZa.My.Resources.Resources.information
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = Global.BelteZa.My.Resources.Resources.information
        ToolTipTitleItem1.Text = "Somatic concern"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Preoccupation with physical health, fear of physical illness, hypochondriasis"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LabelControl1.SuperTip = SuperToolTip1
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = "Somatic concern"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.EmptySpaceItem1, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem44, Me.LayoutControlItem45, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.LayoutControlItem52, Me.LayoutControlItem53, Me.LayoutControlItem54, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.btnPrintLayoutItem})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(936, 540)
        Me.LayoutControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LabelControl1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(180, 31)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(180, 31)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LabelControl2
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.LabelControl3
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.LabelControl4
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(180, 27)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl5
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.LabelControl6
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 175)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(180, 27)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.LabelControl7
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 202)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "LayoutControlItem25"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.LabelControl8
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 230)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "LayoutControlItem26"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl9
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "LayoutControlItem27"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextToControlDistance = 0
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.LabelControl10
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 286)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "LayoutControlItem28"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.LabelControl11
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 314)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.LabelControl12
        Me.LayoutControlItem30.CustomizationFormText = "LayoutControlItem30"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 342)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "LayoutControlItem30"
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextToControlDistance = 0
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.LabelControl13
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 370)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "LayoutControlItem31"
        Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextToControlDistance = 0
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.LabelControl14
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 398)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem32"
        Me.LayoutControlItem32.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextToControlDistance = 0
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.LabelControl15
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 426)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "LayoutControlItem33"
        Me.LayoutControlItem33.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextToControlDistance = 0
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.LabelControl16
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 454)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "LayoutControlItem34"
        Me.LayoutControlItem34.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextToControlDistance = 0
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.LabelControl17
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 482)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.Text = "LayoutControlItem35"
        Me.LayoutControlItem35.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextToControlDistance = 0
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.LabelControl18
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 510)
        Me.LayoutControlItem36.MaxSize = New System.Drawing.Size(180, 0)
        Me.LayoutControlItem36.MinSize = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(180, 28)
        Me.LayoutControlItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem36.Text = "LayoutControlItem36"
        Me.LayoutControlItem36.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextToControlDistance = 0
        Me.LayoutControlItem36.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(244, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(560, 33)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.lblInfo
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(180, 25)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(180, 33)
        Me.LayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem37.Text = "LayoutControlItem37"
        Me.LayoutControlItem37.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextToControlDistance = 0
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.lblInfoDescription
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(180, 0)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(64, 33)
        Me.LayoutControlItem38.Text = "LayoutControlItem38"
        Me.LayoutControlItem38.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextToControlDistance = 0
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.RbBPRS1
        Me.LayoutControlItem39.CustomizationFormText = "LayoutControlItem39"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(180, 33)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem39.Size = New System.Drawing.Size(754, 31)
        Me.LayoutControlItem39.Text = "LayoutControlItem39"
        Me.LayoutControlItem39.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextToControlDistance = 0
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.RbBPRS2
        Me.LayoutControlItem40.CustomizationFormText = "LayoutControlItem40"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(180, 64)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem40.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem40.Text = "LayoutControlItem40"
        Me.LayoutControlItem40.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextToControlDistance = 0
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.RbBPRS3
        Me.LayoutControlItem41.CustomizationFormText = "LayoutControlItem41"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(180, 92)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem41.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem41.Text = "LayoutControlItem41"
        Me.LayoutControlItem41.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextToControlDistance = 0
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.RbBPRS4
        Me.LayoutControlItem42.CustomizationFormText = "LayoutControlItem42"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(180, 120)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem42.Size = New System.Drawing.Size(754, 27)
        Me.LayoutControlItem42.Text = "LayoutControlItem42"
        Me.LayoutControlItem42.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextToControlDistance = 0
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.RbBPRS5
        Me.LayoutControlItem43.CustomizationFormText = "LayoutControlItem43"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(180, 147)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem43.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem43.Text = "LayoutControlItem43"
        Me.LayoutControlItem43.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextToControlDistance = 0
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.RbBPRS6
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(180, 175)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem44.Size = New System.Drawing.Size(754, 27)
        Me.LayoutControlItem44.Text = "LayoutControlItem44"
        Me.LayoutControlItem44.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextToControlDistance = 0
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.RbBPRS7
        Me.LayoutControlItem45.CustomizationFormText = "LayoutControlItem45"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(180, 202)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem45.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem45.Text = "LayoutControlItem45"
        Me.LayoutControlItem45.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextToControlDistance = 0
        Me.LayoutControlItem45.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.RbBPRS8
        Me.LayoutControlItem46.CustomizationFormText = "LayoutControlItem46"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(180, 230)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem46.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem46.Text = "LayoutControlItem46"
        Me.LayoutControlItem46.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextToControlDistance = 0
        Me.LayoutControlItem46.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.RbBPRS9
        Me.LayoutControlItem47.CustomizationFormText = "LayoutControlItem47"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(180, 258)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem47.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem47.Text = "LayoutControlItem47"
        Me.LayoutControlItem47.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextToControlDistance = 0
        Me.LayoutControlItem47.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.RbBPRS10
        Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(180, 286)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem48.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem48.Text = "LayoutControlItem48"
        Me.LayoutControlItem48.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextToControlDistance = 0
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.RbBPRS11
        Me.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(180, 314)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem49.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem49.Text = "LayoutControlItem49"
        Me.LayoutControlItem49.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextToControlDistance = 0
        Me.LayoutControlItem49.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.RbBPRS12
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(180, 342)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem50.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem50.Text = "LayoutControlItem50"
        Me.LayoutControlItem50.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextToControlDistance = 0
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.RbBPRS13
        Me.LayoutControlItem51.CustomizationFormText = "LayoutControlItem51"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(180, 370)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem51.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem51.Text = "LayoutControlItem51"
        Me.LayoutControlItem51.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextToControlDistance = 0
        Me.LayoutControlItem51.TextVisible = False
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.RbBPRS14
        Me.LayoutControlItem52.CustomizationFormText = "LayoutControlItem52"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(180, 398)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem52.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem52.Text = "LayoutControlItem52"
        Me.LayoutControlItem52.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextToControlDistance = 0
        Me.LayoutControlItem52.TextVisible = False
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.RbBPRS15
        Me.LayoutControlItem53.CustomizationFormText = "LayoutControlItem53"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(180, 426)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem53.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem53.Text = "LayoutControlItem53"
        Me.LayoutControlItem53.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextToControlDistance = 0
        Me.LayoutControlItem53.TextVisible = False
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.RbBPRS16
        Me.LayoutControlItem54.CustomizationFormText = "LayoutControlItem54"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(180, 454)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem54.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem54.Text = "LayoutControlItem54"
        Me.LayoutControlItem54.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextToControlDistance = 0
        Me.LayoutControlItem54.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.RbBPRS17
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(180, 482)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.RbBPRS18
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(180, 510)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(754, 28)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'btnPrintLayoutItem
        '
        Me.btnPrintLayoutItem.Control = Me.btnPrint
        Me.btnPrintLayoutItem.CustomizationFormText = "btnPrintLayoutItem"
        Me.btnPrintLayoutItem.Location = New System.Drawing.Point(804, 0)
        Me.btnPrintLayoutItem.MaxSize = New System.Drawing.Size(130, 33)
        Me.btnPrintLayoutItem.MinSize = New System.Drawing.Size(130, 33)
        Me.btnPrintLayoutItem.Name = "btnPrintLayoutItem"
        Me.btnPrintLayoutItem.Size = New System.Drawing.Size(130, 33)
        Me.btnPrintLayoutItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.btnPrintLayoutItem.Text = "btnPrintLayoutItem"
        Me.btnPrintLayoutItem.TextLocation = DevExpress.Utils.Locations.Left
        Me.btnPrintLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.btnPrintLayoutItem.TextToControlDistance = 0
        Me.btnPrintLayoutItem.TextVisible = False
        '
        'BPRS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(615, 0)
        Me.Name = "BPRS"
        Me.Size = New System.Drawing.Size(936, 540)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblInfoDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RbBPRS5 As rbBPRS
    Friend WithEvents RbBPRS4 As rbBPRS
    Friend WithEvents RbBPRS3 As rbBPRS
    Friend WithEvents RbBPRS2 As rbBPRS
    Friend WithEvents RbBPRS1 As rbBPRS
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RbBPRS18 As rbBPRS
    Friend WithEvents RbBPRS17 As rbBPRS
    Friend WithEvents RbBPRS16 As rbBPRS
    Friend WithEvents RbBPRS15 As rbBPRS
    Friend WithEvents RbBPRS14 As rbBPRS
    Friend WithEvents RbBPRS13 As rbBPRS
    Friend WithEvents RbBPRS12 As rbBPRS
    Friend WithEvents RbBPRS11 As rbBPRS
    Friend WithEvents RbBPRS10 As rbBPRS
    Friend WithEvents RbBPRS9 As rbBPRS
    Friend WithEvents RbBPRS8 As rbBPRS
    Friend WithEvents RbBPRS7 As rbBPRS
    Friend WithEvents RbBPRS6 As rbBPRS
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintLayoutItem As DevExpress.XtraLayout.LayoutControlItem
End Class

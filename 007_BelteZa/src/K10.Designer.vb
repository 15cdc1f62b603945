<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K10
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
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.txtK10Scores = New DevExpress.XtraEditors.TextEdit()
        Me.txtK10Score = New DevExpress.XtraEditors.SpinEdit()
        Me.lblK10Level = New DevExpress.XtraEditors.LabelControl()
        Me.RbK10_1 = New BelteZa.rbK10()
        Me.RbK10_2 = New BelteZa.rbK10()
        Me.RbK10_3 = New BelteZa.rbK10()
        Me.RbK10_4 = New BelteZa.rbK10()
        Me.RbK10_5 = New BelteZa.rbK10()
        Me.RbK10_6 = New BelteZa.rbK10()
        Me.RbK10_7 = New BelteZa.rbK10()
        Me.RbK10_8 = New BelteZa.rbK10()
        Me.RbK10_9 = New BelteZa.rbK10()
        Me.RbK10_10 = New BelteZa.rbK10()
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
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtK10Scores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtK10Score.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        
        Me.LayoutControl1.Controls.Add(Me.RbK10_1)
        Me.LayoutControl1.Controls.Add(Me.RbK10_2)
        Me.LayoutControl1.Controls.Add(Me.RbK10_3)
        Me.LayoutControl1.Controls.Add(Me.RbK10_4)
        Me.LayoutControl1.Controls.Add(Me.RbK10_5)
        Me.LayoutControl1.Controls.Add(Me.RbK10_6)
        Me.LayoutControl1.Controls.Add(Me.RbK10_7)
        Me.LayoutControl1.Controls.Add(Me.RbK10_8)
        Me.LayoutControl1.Controls.Add(Me.RbK10_9)
        Me.LayoutControl1.Controls.Add(Me.RbK10_10)
        Me.LayoutControl1.Controls.Add(Me.txtK10Score)
        Me.LayoutControl1.Controls.Add(Me.lblK10Level)
        Me.LayoutControl1.Controls.Add(Me.txtK10Scores)
        Me.LayoutControl1.Controls.Add(Me.btnPrint)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(600, 640)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'RbK10_1
        '
        Me.RbK10_1.Name = "RbK101"
        Me.RbK10_1.Size = New System.Drawing.Size(567, 30)
        Me.RbK10_1.TabIndex = 1
        '
        'RbK10_2
        '
        Me.RbK10_2.Name = "RbK102"
        Me.RbK10_2.Size = New System.Drawing.Size(567, 30)
        Me.RbK10_2.TabIndex = 2
        '
        'RbK10_3
        '
        Me.RbK10_3.Name = "RbK103"
        Me.RbK10_3.Size = New System.Drawing.Size(567, 30)
        Me.RbK10_3.TabIndex = 3
        '
        'RbK10_4
        '
        Me.RbK10_4.Name = "RbK104"
        Me.RbK10_4.Size = New System.Drawing.Size(567, 30)
        Me.RbK10_4.TabIndex = 4
        '
        'RbK10_5
        '
        Me.RbK10_5.Name = "RbK105"
        Me.RbK10_5.Size = New System.Drawing.Size(567, 30)
        Me.RbK10_5.TabIndex = 5
        '
        'RbK10_6
        '
        Me.RbK10_6.Name = "RbK106"
        Me.RbK10_6.Size = New System.Drawing.Size(567, 30)
        Me.RbK10_6.TabIndex = 6
        '
        'RbK10_7
        '
        Me.RbK10_7.Name = "RbK107"
        Me.RbK10_7.Size = New System.Drawing.Size(567, 30)
        Me.RbK10_7.TabIndex = 7
        '
        'RbK10_8
        '
        Me.RbK10_8.Name = "RbK108"
        Me.RbK10_8.Size = New System.Drawing.Size(567, 30)
        Me.RbK10_8.TabIndex = 8
        '
        'RbK10_9
        '
        Me.RbK10_9.Name = "RbK109"
        Me.RbK10_9.Size = New System.Drawing.Size(567, 30)
        Me.RbK10_9.TabIndex = 9
        '
        'RbK10_10
        '
        Me.RbK10_10.Name = "RbK1010"
        Me.RbK10_10.Size = New System.Drawing.Size(567, 30)
        Me.RbK10_10.TabIndex = 10
        '
        'txtK10Score
        '
        Me.txtK10Score.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtK10Score.Name = "txtK10Score"
        Me.txtK10Score.Properties.ReadOnly = True
        Me.txtK10Score.Properties.DisplayFormat.FormatString = "n0"
        Me.txtK10Score.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtK10Score.Size = New System.Drawing.Size(100, 26)
        Me.txtK10Score.TabIndex = 11
        '
        'lblK10Level
        '
        Me.lblK10Level.Name = "lblK10Level"
        Me.lblK10Level.Size = New System.Drawing.Size(300, 20)
        Me.lblK10Level.TabIndex = 12
        '
        'txtK10Scores
        '
        Me.txtK10Scores.Name = "txtK10Scores"
        Me.txtK10Scores.Properties.ReadOnly = True
        Me.txtK10Scores.Size = New System.Drawing.Size(300, 20)
        Me.txtK10Scores.TabIndex = 13
        '
        'btnPrint
        '
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 22)
        Me.btnPrint.TabIndex = 14
        Me.btnPrint.Text = "Print"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Text = "K10"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.RbK10_1
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Text = "1. During the last 30 days, about how often did you feel tired out for no good reason?"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.RbK10_2
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Text = "2. During the last 30 days, about how often did you feel nervous?"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.RbK10_3
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Text = "3. During the last 30 days, about how often did you feel so nervous that nothing could calm you down?"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.RbK10_4
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Text = "4. During the last 30 days, about how often did you feel hopeless?"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.RbK10_5
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Text = "5. During the last 30 days, about how often did you feel restless or fidgety?"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.RbK10_6
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Text = "6. During the last 30 days, about how often did you feel so restless you could not sit still?"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.RbK10_7
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Text = "7. During the last 30 days, about how often did you feel depressed?"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.RbK10_8
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Text = "8. During the last 30 days, about how often did you feel that everything was an effort?"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.RbK10_9
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Text = "9. During the last 30 days, about how often did you feel so sad that nothing could cheer you up?"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.RbK10_10
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Text = "10. During the last 30 days, about how often did you feel worthless?"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtK10Score
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Text = "Total score (10 - 50)"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lblK10Level
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Text = "Level of psychological distress"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtK10Scores
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Text = "Answers"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnPrint
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Text = "Print"
        Me.LayoutControlItem14.TextVisible = False
        '
        'K10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "K10"
        Me.Size = New System.Drawing.Size(600, 640)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtK10Scores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtK10Score.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtK10Scores As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtK10Score As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblK10Level As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RbK10_1 As BelteZa.rbK10
    Friend WithEvents RbK10_2 As BelteZa.rbK10
    Friend WithEvents RbK10_3 As BelteZa.rbK10
    Friend WithEvents RbK10_4 As BelteZa.rbK10
    Friend WithEvents RbK10_5 As BelteZa.rbK10
    Friend WithEvents RbK10_6 As BelteZa.rbK10
    Friend WithEvents RbK10_7 As BelteZa.rbK10
    Friend WithEvents RbK10_8 As BelteZa.rbK10
    Friend WithEvents RbK10_9 As BelteZa.rbK10
    Friend WithEvents RbK10_10 As BelteZa.rbK10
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
End Class

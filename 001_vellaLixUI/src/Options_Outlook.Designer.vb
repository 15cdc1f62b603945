Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options_Outlook
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so base cleanup still happens if disposing the component list
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtDaysAfter = New DevExpress.XtraEditors.SpinEdit()
        Me.txtDaysBefore = New DevExpress.XtraEditors.SpinEdit()
        Me.cbCalendarFolderPaths = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtDaysAfter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDaysBefore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbCalendarFolderPaths.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        ' LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtDaysAfter)
        Me.LayoutControl1.Controls.Add(Me.txtDaysBefore)
        Me.LayoutControl1.Controls.Add(Me.cbCalendarFolderPaths)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(361, 297)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        ' txtDaysAfter
        '
        Me.txtDaysAfter.EditValue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.txtDaysAfter.Location = New System.Drawing.Point(287, 122)
        Me.txtDaysAfter.Name = "txtDaysAfter"
        Me.txtDaysAfter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDaysAfter.Size = New System.Drawing.Size(50, 20)
        Me.txtDaysAfter.StyleController = Me.LayoutControl1
        Me.txtDaysAfter.TabIndex = 103
        '
        ' txtDaysBefore
        '
        Me.txtDaysBefore.EditValue = New Decimal(New Integer() {7, 0, 0, 0})
        Me.txtDaysBefore.Location = New System.Drawing.Point(116, 122)
        Me.txtDaysBefore.Name = "txtDaysBefore"
        Me.txtDaysBefore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtDaysBefore.Size = New System.Drawing.Size(75, 20)
        Me.txtDaysBefore.StyleController = Me.LayoutControl1
        Me.txtDaysBefore.TabIndex = 102
        '
        ' cbCalendarFolderPaths
        '
        Me.cbCalendarFolderPaths.Location = New System.Drawing.Point(104, 68)
        Me.cbCalendarFolderPaths.Name = "cbCalendarFolderPaths"
        Me.cbCalendarFolderPaths.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbCalendarFolderPaths.Size = New System.Drawing.Size(245, 20)
        Me.cbCalendarFolderPaths.StyleController = Me.LayoutControl1
        Me.cbCalendarFolderPaths.TabIndex = 100
        '
        ' LabelControl1
        '
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(337, 52)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 101
        Me.LabelControl1.Text = "The list shows the Outlook Calendars found on your computer." & vbCrLf & vbCrLf & "Please select the Outlook Calendar to export your Appointments to." & vbCrLf & vbCrLf
        '
        ' LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(361, 297)
        Me.LayoutControlGroup1.TextVisible = False
        '
        ' LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = cbCalendarFolderPaths
        Me.LayoutControlItem2.CustomizationFormText = "Outlook Calendar:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(341, 24)
        Me.LayoutControlItem2.Text = "Outlook Calendar:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(87, 13)
        '
        ' LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LabelControl1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(341, 56)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        ' LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Number of Days to Export to Outlook"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(341, 197)
        Me.LayoutControlGroup2.Text = "Number of Days to Export to Outlook"
        '
        ' LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = txtDaysBefore
        Me.LayoutControlItem3.CustomizationFormText = "Past"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItem3.Text = "Past"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(87, 13)
        '
        ' EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(317, 131)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        ' LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = txtDaysAfter
        Me.LayoutControlItem4.CustomizationFormText = "No of Days in the Future"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(171, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(146, 24)
        Me.LayoutControlItem4.Text = "Future"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(87, 13)
        '
        ' Options_Outlook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Options_Outlook"
        Me.Size = New System.Drawing.Size(361, 297)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtDaysAfter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDaysBefore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbCalendarFolderPaths.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents cbCalendarFolderPaths As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtDaysAfter As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtDaysBefore As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsViewLicense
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
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.gcResults1 = New DevExpress.XtraEditors.GroupControl()
        Me.gcAuthGroups1 = New DevExpress.XtraGrid.GridControl()
        Me.cvAuthGroups1 = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.gcID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMinorID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcName1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcActive1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.gcResults1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcResults1.SuspendLayout()
        CType(Me.gcAuthGroups1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cvAuthGroups1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(75, 14)
        Me.LabelControl11.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.gcResults1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(363, 573)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'gcResults1
        '
        Me.gcResults1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gcResults1.Controls.Add(Me.gcAuthGroups1)
        Me.gcResults1.Controls.Add(Me.btnClose)
        Me.gcResults1.Location = New System.Drawing.Point(3, 3)
        Me.gcResults1.Name = "gcResults1"
        Me.gcResults1.Size = New System.Drawing.Size(357, 567)
        Me.gcResults1.TabIndex = 4
        Me.gcResults1.Text = "Results"
        '
        'gcAuthGroups1
        '
        Me.gcAuthGroups1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gcAuthGroups1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.gcAuthGroups1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.gcAuthGroups1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.gcAuthGroups1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.gcAuthGroups1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.gcAuthGroups1.Location = New System.Drawing.Point(9, 28)
        Me.gcAuthGroups1.MainView = Me.cvAuthGroups1
        Me.gcAuthGroups1.Name = "gcAuthGroups1"
        Me.gcAuthGroups1.Size = New System.Drawing.Size(340, 489)
        Me.gcAuthGroups1.TabIndex = 1
        Me.gcAuthGroups1.UseEmbeddedNavigator = True
        Me.gcAuthGroups1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.cvAuthGroups1})
        '
        'cvAuthGroups1
        '
        Me.cvAuthGroups1.CardWidth = 320
        Me.cvAuthGroups1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcID1, Me.gcMinorID1, Me.gcName1, Me.gcActive1})
        Me.cvAuthGroups1.FocusedCardTopFieldIndex = 0
        Me.cvAuthGroups1.GridControl = Me.gcAuthGroups1
        Me.cvAuthGroups1.Name = "cvAuthGroups1"
        Me.cvAuthGroups1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.cvAuthGroups1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.cvAuthGroups1.OptionsBehavior.AutoFocusNewCard = True
        Me.cvAuthGroups1.OptionsBehavior.CacheValuesOnRowUpdating = DevExpress.Data.CacheRowValuesMode.Disabled
        Me.cvAuthGroups1.OptionsBehavior.Editable = False
        Me.cvAuthGroups1.OptionsBehavior.FieldAutoHeight = True
        Me.cvAuthGroups1.OptionsBehavior.ReadOnly = True
        Me.cvAuthGroups1.OptionsBehavior.UseTabKey = True
        Me.cvAuthGroups1.OptionsFilter.AllowFilterEditor = False
        Me.cvAuthGroups1.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.AnimateAllContent
        Me.cvAuthGroups1.OptionsView.ShowCardCaption = False
        Me.cvAuthGroups1.OptionsView.ShowCardExpandButton = False
        Me.cvAuthGroups1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.cvAuthGroups1.OptionsView.ShowQuickCustomizeButton = False
        '
        'gcID1
        '
        Me.gcID1.Caption = "Auth Group ID"
        Me.gcID1.FieldName = "id"
        Me.gcID1.Name = "gcID1"
        Me.gcID1.Visible = True
        Me.gcID1.VisibleIndex = 0
        '
        'gcMinorID1
        '
        Me.gcMinorID1.Caption = "Minor ID"
        Me.gcMinorID1.FieldName = "minorID"
        Me.gcMinorID1.Name = "gcMinorID1"
        Me.gcMinorID1.Visible = True
        Me.gcMinorID1.VisibleIndex = 1
        '
        'gcName1
        '
        Me.gcName1.Caption = "Auth Group Name"
        Me.gcName1.FieldName = "name"
        Me.gcName1.Name = "gcName1"
        Me.gcName1.Visible = True
        Me.gcName1.VisibleIndex = 2
        '
        'gcActive1
        '
        Me.gcActive1.Caption = "Active"
        Me.gcActive1.FieldName = "active"
        Me.gcActive1.Name = "gcActive1"
        Me.gcActive1.Visible = True
        Me.gcActive1.VisibleIndex = 3
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(248, 523)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 35)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(363, 573)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.gcResults1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(363, 573)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'OptionsViewLicense
        '
        Me.ClientSize = New System.Drawing.Size(363, 573)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "OptionsViewLicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.gcResults1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcResults1.ResumeLayout(False)
        CType(Me.gcAuthGroups1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cvAuthGroups1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MpSettings1 As vellaLix.MPPresenter.MPSettings
    Friend WithEvents LocationsList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Locations)
    Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gcResults1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcAuthGroups1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents cvAuthGroups1 As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents gcID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMinorID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcName1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcActive1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
